' Builds the printable reports for SEPA credit transfers and their beneficiaries, then stores the
' result in the module's shared Rapport field, with export options set for print preview. Each
' builder queries the databases through BaseDeDonnees.RecupererDonneesBase and adds extra columns
' to the returned DataTable. It fills those columns in memory from lookup tables, then passes the
' table to a report class. CreerReportDocumentSCT_BENEFICIAIRES is the dispatcher: module state
' (strEtatSpecial, blnElementSelectionne) chooses between a detail report, a filtered list and
' fixed special reports. One special report delegates to
' CreerReportDocumentSCT_ARRIVANT_A_EXECUTION. When a builder cannot produce a report, it sets
' Rapport to Nothing.
Imports DevExpress.XtraReports.UI
Imports TurboDLL
Imports DevExpress.XtraPrinting

Partial Module Impression

    ''' <summary>
    ''' Joins the due transfers with the company names held in a separate database, and builds the
    ''' reminder report with gintDelaiRappel as its day window.
    ''' </summary>
    Private Sub CreerReportDocumentSCT_ARRIVANT_A_EXECUTION()
        ' Virements à envoyer à la banque avant leur date
        ' d'exécution (indiquée à la banque dans le flux SEPA)

        'Recuperer les societes
        Dim rowsSociete() As DataRow
        Dim rowVirement As DataRow
        Dim strRequete As String
        Dim strCondition As String
        Dim tableDonneesVirements As DataTable

        strRequete = "SELECT SOC_CODE, SOC_NOM FROM SOCIETE "

        ' gstrListeSocietes is inserted verbatim into IN (...), so it must already be a
        ' comma-separated list of SQL literals; the same restriction is repeated on the transfer
        ' query below.
        If gblnRestreindreSociete <> False Then
            strRequete = strRequete & " WHERE SOCIETE.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If

        strRequete = strRequete & ";"

        ' Company names come from the company module's database, not the transfer database, which
        ' is why they are matched row by row in memory further down.
        Dim tableDonneesSociete As DataTable = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD)

        'SEPA SCT : recuperer les virements non rejetés dont l' 
        '<<execution sepa date>> - <<prochain event will>>.now.date() <= jour
        strRequete = "SELECT DISTINCTROW CREDIT_TRANSFERT.SOC_CODE, CREDIT_TRANSFERT.CT_NUM, CREDIT_TRANSFERT.BENEF_CODE, " & _
                     " CREDIT_TRANSFERT.CT_MONTANT, 'EUR' AS CT_DEVISE , " & _
                     " CREDIT_TRANSFERT.CT_EXECUTION, CREDIT_TRANSFERT.CT_RS" & _
                     " FROM CREDIT_TRANSFERT " & _
                     " WHERE CREDIT_TRANSFERT.RECT_NUM IS NULL AND DateDiff('d', Date(), CREDIT_TRANSFERT.CT_EXECUTION) <= " & gintDelaiRappel & " "

        If gblnRestreindreSociete <> False Then
            strRequete = strRequete & " AND CREDIT_TRANSFERT.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If

        ' Ordering by SOC_CODE keeps each company's transfers consecutive in the report data.
        strRequete = strRequete & " ORDER BY SOC_CODE ASC;"
        ' DateDiff('d', Date(), CT_EXECUTION) counts days from today to execution, so with
        ' gintDelaiRappel = 3 a transfer due in 2 days (2 <= 3) is kept. One already past its date
        ' gives a negative count and is kept too.
        tableDonneesVirements = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

        ' The column starts empty and is filled from the company table in the loop below.
        tableDonneesVirements.Columns.Add(New DataColumn("SOC_NOM"))

        For Each rowVirement In tableDonneesVirements.Rows
            ' The code value is written without quotes, so the filter expression compares it as a
            ' number against the company table's SOC_CODE.
            strCondition = "SOC_CODE = " & rowVirement("SOC_CODE").ToString

            rowsSociete = tableDonneesSociete.Select(strCondition, "", DataViewRowState.CurrentRows)

            ' A single transfer whose company is missing from the company table aborts the whole
            ' report, leaving Rapport as Nothing instead of a partial list.
            If rowsSociete.Length = 0 Then
                Rapport = Nothing
                Exit Sub
            End If
            rowVirement("SOC_NOM") = rowsSociete(0)("SOC_NOM")
        Next


        ' The title is assembled from translated fragments around the delay, e.g. with a delay of
        ' 7 it reads "... moins de 7 jours".
        Rapport = New XR_SCT_VirementsAExec(tableDonneesVirements, TurboDLL.General.Traduire("Liste des Virements SEPA dont la date d'exécution est prévue dans moins de") & " " & gintDelaiRappel & " " & TurboDLL.General.Traduire("jours"), (gblnAfficherEquivalent), False)
        ' The export goes straight to a save-file dialog, with no export-options dialog shown
        ' first.
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog


    End Sub

    ''' <summary>
    ''' Chooses the report from module state. With strEtatSpecial set, it builds one of the fixed
    ''' reports. Otherwise it builds either the detail of the selected beneficiary or the list
    ''' filtered by the search panel.
    ''' </summary>
    Sub CreerReportDocumentSCT_BENEFICIAIRES()

        Dim strRequete As String
        Dim strRequeteSelect As String
        Dim tableDonneesFille As DataTable
        Dim tableDonneesFilleVue As DataView
        Dim TrouveFille() As DataRow

        Dim strBDD As String = "SE_SEPA_CT.accdb"
        Dim tableDonnees As DataTable

        If strEtatSpecial Is Nothing Then


            If blnElementSelectionne = True Then

                strRequete = "SELECT BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, BENEFICIAIRE.BENEF_CODEPAYS, BENEFICIAIRE.BENEF_REF, " & _
                        " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_MAIL, " & _
                        " DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_IBAN, " & _
                        " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , REPERE_BENEFICIAIRE.BENEF_REPERE, REPERE_BENEFICIAIRE.BENEF_MONTANT, REPERE_BENEFICIAIRE.BENEF_DEVISE, " & _
                        " REPERE_BENEFICIAIRE.BENEF_REF_ID, '1' AS DOB_TYPE, REPERE_BENEFICIAIRE.BENEF_RI, " & _
                        " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS " & _
                        " FROM BENEFICIAIRE " & _
                        " LEFT JOIN ((DOMICILIATION_BENEFICIAIRE LEFT JOIN BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE) " & _
                        " LEFT JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF " & _
                        " WHERE BENEFICIAIRE.ID_BENEF = " & gintIdElementSelectionne & " ORDER BY DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, REPERE_BENEFICIAIRE.BENEF_REPERE ;"

                ' The LEFT JOINs give one row per domiciliation and repère of the single
                ' beneficiary; the beneficiary still yields one row with null bank columns when it
                ' has no domiciliation.
                tableDonnees = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())
                ' With no matching beneficiary there is nothing to print, so Rapport is cleared
                ' and the method ends.
                If tableDonnees Is Nothing OrElse tableDonnees.Rows.Count = 0 Then
                    Rapport = Nothing
                    Exit Sub
                End If

                ' Each computed column is added only if the query did not already return it, so
                ' adding it twice cannot fail.
                If tableDonnees.Columns.Contains("DOB_IBAN2") = False Then tableDonnees.Columns.Add(New DataColumn("DOB_IBAN2"))
                If tableDonnees.Columns.Contains("PAYS_BENEF") = False Then tableDonnees.Columns.Add(New DataColumn("PAYS_BENEF"))
                If tableDonnees.Columns.Contains("PAYS_BANQUE") = False Then tableDonnees.Columns.Add(New DataColumn("PAYS_BANQUE"))

                'Ajout 22/06/07 : recuperer le pays du benef et le pays de la banque du benef.
                tableDonneesFille = New DataTable

                strRequeteSelect = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS ORDER BY DEV_ISO_PAYS;"
                ' Country names live in the separate PAYSDEVISE database and are looked up in
                ' memory by ISO code.
                tableDonneesFille = BaseDeDonnees.RecupererDonneesBase(strRequeteSelect, BaseDeDonnees.ListeBDD.PAYSDEVISE)

                tableDonneesFilleVue = New DataView(tableDonneesFille)
                tableDonneesFilleVue.Sort = "DEV_ISO_PAYS"


                TrouveFille = Nothing
                ' Every row belongs to the same beneficiary, so its country name is resolved once
                ' from the first row and copied to the other rows in the loop.
                TrouveFille = tableDonneesFille.Select("DEV_ISO_PAYS = '" & tableDonnees.Rows(0)("BENEF_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")
                If TrouveFille.Length <> 0 Then
                    tableDonnees.Rows(0)("PAYS_BENEF") = TrouveFille(0)("DEV_INTITULE_PAYS")
                End If

                Dim drDonnees2 As DataRow = Nothing
                For Each drDonnees2 In tableDonnees.Rows
                    ' Mise à jour 02102009 : double controle sur l'iban
                    If drDonnees2("DOB_IBAN") IsNot DBNull.Value AndAlso drDonnees2("DOB_TYPE") IsNot DBNull.Value AndAlso drDonnees2("BQE_CODEPAYS") IsNot DBNull.Value Then
                        If drDonnees2("DOB_IBAN").ToString <> "" AndAlso drDonnees2("DOB_TYPE").ToString <> "" Then
                            drDonnees2("DOB_IBAN2") = General.GeneralFormaterIbanBban(CType(drDonnees2("DOB_IBAN"), String), CType(drDonnees2("DOB_TYPE"), Integer), CType(drDonnees2("BQE_CODEPAYS"), String))
                        End If
                    End If
                    ' The row count comes from the sorted view's underlying table. When PAYS
                    ' returned nothing, both the bank country and the beneficiary country copies
                    ' are skipped for every row.
                    If tableDonneesFilleVue.Table.Rows.Count > 0 Then
                        TrouveFille = Nothing
                        TrouveFille = tableDonneesFille.Select("DEV_ISO_PAYS = '" & drDonnees2("BQE_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")
                        If TrouveFille.Length <> 0 Then
                            drDonnees2("PAYS_BANQUE") = TrouveFille(0)("DEV_INTITULE_PAYS")
                        End If
                        drDonnees2("PAYS_BENEF") = tableDonnees.Rows(0)("PAYS_BENEF")
                    End If
                Next drDonnees2

                ' strTri and strChampTri are module state passed through unchanged to the detail
                ' report.
                Rapport = New XR_SCT_BeneficiairesDetail(tableDonnees, strTri, TurboDLL.General.gstrSocieteSelectionne, strChampTri)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

            Else

                ' The eight slots default to empty strings, matching the index meanings listed
                ' below. Slot 0 is read as a Boolean only when the panel is present and has
                ' replaced these defaults.
                Dim strValeursRecherche() As Object = {"", "", "", "", "", "", "", ""}
                Dim strTitreReport As String = ""
                ' RECUPERER LES VALEURS PRISES DANS LE PANEL RECHERCHE POUR USER COMME CRITERES
                ' DE FILTRAGE (Autres WHERE possibles sur les champs suivants :
                '                                    - 0 : Filtre sur le repère (booléen)
                '                                    - 1 : Repère (REPERE_BENEFICIAIRE.BENEF_REPERE=)
                '                                    - 2 : Depuis le nom de banque (BANQUE.BQE_NOM>=)
                '                                    - 3 : Jusqu'au nom de banque (BANQUE.BQE_NOM<=)
                '                                    - 4 : Depuis la Raison Sociale (BENEFICIAIRE.BENEF_RS>=)
                '                                    - 5 : Jusqu'à la Raison Sociale (BENEFICIAIRE.BENEF_RS<=)
                '                                    - 6 : Depuis le code (BENEFICIAIRE.BENEF_CODE>=)
                '                                    - 7 : Jusqu'au code (BENEFICIAIRE.BENEF_CODE<=)

                If RecherchePanelRecherchePresent() = True Then
                    strValeursRecherche = RechercheRecupererElementRecherche()
                End If

                ' Beneficiaries are restricted to the currently selected company through the
                ' SOCIETE_BENEFICIAIRE link table.
                strRequete = "SELECT SOCIETE_BENEFICIAIRE.SOC_CODE, BENEFICIAIRE.ID_BENEF, BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, BENEFICIAIRE.BENEF_CODEPAYS, BENEFICIAIRE.BENEF_REF, " & _
                       " BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, " & _
                       " DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_IBAN, '1' AS DOB_TYPE, " & _
                       " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , REPERE_BENEFICIAIRE.BENEF_REPERE, REPERE_BENEFICIAIRE.BENEF_MONTANT, " & _
                       " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS " & _
                       " FROM (BENEFICIAIRE BENEFICIAIRE INNER JOIN SOCIETE_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF=SOCIETE_BENEFICIAIRE.ID_BENEF) " & _
                       " LEFT JOIN ((DOMICILIATION_BENEFICIAIRE LEFT JOIN BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE) " & _
                       " LEFT JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF " & _
                       " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & General.gintSocieteSelectionne.ToString

                If RecherchePanelRecherchePresent() = True Then
                    If DirectCast(strValeursRecherche(0), Boolean) = True Then
                        ' Single quotes are doubled so the value stays one SQL literal, e.g.
                        ' O'Neil becomes 'O''Neil'. The repère value also becomes the report's
                        ' selection title.
                        strRequete = strRequete & " AND REPERE_BENEFICIAIRE.BENEF_REPERE='" & strValeursRecherche(1).ToString.Replace("'", "''") & "'"
                        strTitreReport = strValeursRecherche(1)

                    End If
                    ' Each bound is added only when filled and is inclusive, so codes from "A" to
                    ' "M" give BENEF_CODE>='A' AND BENEF_CODE<='M'; an empty "from" leaves the
                    ' range open below.
                    If DirectCast(strValeursRecherche(6), String) <> "" Then
                        strRequete = strRequete & " AND BENEFICIAIRE.BENEF_CODE>='" & strValeursRecherche(6).ToString.Replace("'", "''") & "'"
                    End If
                    If DirectCast(strValeursRecherche(7), String) <> "" Then
                        strRequete = strRequete & " AND BENEFICIAIRE.BENEF_CODE<='" & strValeursRecherche(7).ToString.Replace("'", "''") & "'"
                    End If
                    If DirectCast(strValeursRecherche(4), String) <> "" Then
                        strRequete = strRequete & " AND BENEFICIAIRE.BENEF_RS>='" & strValeursRecherche(4).ToString.Replace("'", "''") & "'"
                    End If
                    If DirectCast(strValeursRecherche(5), String) <> "" Then
                        strRequete = strRequete & " AND BENEFICIAIRE.BENEF_RS<='" & strValeursRecherche(5).ToString.Replace("'", "''") & "'"
                    End If
                    If DirectCast(strValeursRecherche(2), String) <> "" Then
                        strRequete = strRequete & " AND BANQUE.BQE_NOM>='" & strValeursRecherche(2).ToString.Replace("'", "''") & "'"
                    End If
                    If DirectCast(strValeursRecherche(3), String) <> "" Then
                        strRequete = strRequete & " AND BANQUE.BQE_NOM<='" & strValeursRecherche(3).ToString.Replace("'", "''") & "'"
                    End If
                End If

                strRequete = strRequete & " ORDER BY BENEFICIAIRE.BENEF_RS, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, REPERE_BENEFICIAIRE.BENEF_REPERE ;"

                ' Unlike the detail path, an empty result is not rejected here, so the list report
                ' is built even with no rows.
                tableDonnees = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD())

                If tableDonnees.Columns.Contains("DOB_IBAN2") = False Then tableDonnees.Columns.Add(New DataColumn("DOB_IBAN2"))

                ' Mise à jour 02102009 : double controle sur l'iban
                ' le valider pour les mettre en forme
                Dim drDonnees As DataRow
                ' Same IBAN formatting rule as the detail path. Every row is formatted
                ' independently, since rows can belong to different beneficiaries.
                For Each drDonnees In tableDonnees.Rows
                    If drDonnees("DOB_IBAN") IsNot DBNull.Value AndAlso drDonnees("DOB_TYPE") IsNot DBNull.Value AndAlso drDonnees("BQE_CODEPAYS") IsNot DBNull.Value Then
                        If drDonnees("DOB_IBAN").ToString <> "" AndAlso drDonnees("DOB_TYPE").ToString <> "" Then
                            drDonnees("DOB_IBAN2") = General.GeneralFormaterIbanBban(CType(drDonnees("DOB_IBAN"), String), CType(drDonnees("DOB_TYPE"), Integer), CType(drDonnees("BQE_CODEPAYS"), String))
                        End If
                    End If
                Next drDonnees

                ' Runs before strChampTri and SensTriDevExpress are read below to define the two
                ' group levels.
                RecupererTriFrame2()

                ' creation des deux champs de tri pour generer les deux niveaux de groupes
                Dim strChampsTri(1) As String
                Dim Ordre(1) As DevExpress.XtraReports.UI.XRColumnSortOrder
                Dim arrColTri() As String
                Dim arrColTri1() As String
                Dim arrColTri2() As String

                ' Only these three fields are accepted as the first group level, with BENEF_CODE
                ' as the second. Any other value, including BENEF_CODE itself, is replaced by
                ' BENEF_CODE, with BENEF_RS as the second level. The second level is always
                ' ascending; only the first follows SensTriDevExpress.
                Select Case strChampTri
                    Case "BENEF_RS", "BQE_NOM", "BENEF_CODEPAYS"
                        arrColTri = {strChampTri, "BENEF_CODE"}
                        arrColTri1 = arrColTri
                        strChampsTri(0) = strChampTri
                        strChampsTri(1) = "BENEF_CODE"
                        Ordre(0) = SensTriDevExpress
                        Ordre(1) = XRColumnSortOrder.Ascending
                    Case Else
                        strChampTri = "BENEF_CODE"
                        arrColTri = {strChampTri, "BENEF_RS"}
                        arrColTri2 = arrColTri
                        strChampsTri(0) = strChampTri
                        strChampsTri(1) = "BENEF_RS"
                        Ordre(0) = SensTriDevExpress
                        Ordre(1) = XRColumnSortOrder.Ascending
                End Select

                ' Each range is passed as its from/to pair: bank name (2,3), company name (4,5),
                ' code (6,7), plus the repère title. Panel presence goes in as the text of a
                ' Boolean, "True" or "False".
                Rapport = New XR_SCT_BeneficiairesListe(tableDonnees, TurboDLL.General.gstrSocieteSelectionne, strTri, CStr(RecherchePanelRecherchePresent()), RecupererSelection(DirectCast(strValeursRecherche(2), String), strValeursRecherche(3).ToString), RecupererSelection(DirectCast(strValeursRecherche(4), String), strValeursRecherche(5).ToString), RecupererSelection(DirectCast(strValeursRecherche(6), String), strValeursRecherche(7).ToString), RecupererSelection(strTitreReport), strChampsTri, Ordre)

                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

            End If
        Else
            'Impression des etats 'en dur' à parametrer spécifiquement
            Select Case strEtatSpecial


                ' Delegates entirely to the due-transfer report and skips the rest of this method.
                Case "VirAExecution"
                    CreerReportDocumentSCT_ARRIVANT_A_EXECUTION()
                    Exit Sub

                Case "HistoriqueClient"
                    ' Sums MONTANT over every row of objTableDonnees; e.g. rows of 10.5 and 4.5
                    ' give 15, passed as the text "15".
                    Dim dblMontant As Double = 0
                    Dim drDonnees As DataRow
                    For Each drDonnees In objTableDonnees.Rows
                        dblMontant = dblMontant + CType(drDonnees("MONTANT"), Double)
                    Next drDonnees

                    ' The client code shown on the report is taken from the first row only.
                    Rapport = New XR_PORT_HistoriqueClient(objTableDonnees, CStr(dblMontant), CStr(objTableDonnees.Rows(0).Item("CODE_CLIENT")), False)

                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                    ' Any other strEtatSpecial value matches no Case, so Rapport keeps whatever
                    ' value it already had.
                    Exit Sub
            End Select
        End If

    End Sub

End Module
