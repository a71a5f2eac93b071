' Builds the SEPA direct-debit "recipient group" report in the module-level Rapport, choosing a
' path from shared state that must be set before the call. With no special state, it either loads
' the recipient behind the grid's selected row into a detail report, or runs a filtered query from
' the search panel's criteria into a list report with a three-key sort. With a special state, it
' either delegates to the execution-report builders or builds payment schedules. Schedules come
' either from splitting objTableDonnees by ICS and mandate reference, or from computing due dates
' for each selected grid row and previewing them immediately.
Imports System.Data.SqlClient.SqlParameter
Imports System.Runtime.InteropServices
Imports TurboDLL

Partial Module Impression

#Region "Déclaration des variables"

#End Region

#Region "Sous-Programmes de création des états SEPA"

#Region "Création des rapports SEPA Débit Direct"

#Region "Création du rapport SEPA Débit DIrect - Groupe de destinataires"

    ''' <summary>
    ''' Préparation de l'appel du rapport "Groupe de destinataires SEPA"
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CreerReportDocumentSDD_GROUPE_DEST()

        ' In Visual Basic a string compared with Nothing is equal when it is Nothing or empty, so
        ' both cases take the normal report path.
        If strEtatSpecial = Nothing Then
            ' When an element is selected, the report is the detail of the single recipient behind
            ' the selected grid row; otherwise it lists every recipient matching the search panel.
            If blnElementSelectionne Then
                ' cas du détail du destinataire
                ' Procédure physique
                Dim drFournis As DataRow
                Dim drgrouped As DataRow
                Dim objDatatable As DataTable
                Dim drAfourir() As DataRow
                Dim view As DataView
                Dim objDatableMere As DataTable

                ' The selected row must expose ID_DEST, DD_REPERE and DEST_CODE, which feed the
                ' filter and the report captions.
                drgrouped = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.DatagridRecupererView())
                ' BANQUE is left-joined, so bank name, BIC and country can be null for a
                ' domiciliation without a bank; the group label has its quotes doubled before it
                ' is put into the SQL text.
                Dim strRequeteSql As String = "SELECT Destinataire.ID_DEST, Destinataire.DEST_CODE, Destinataire.DEST_RS, " & _
                  " Destinataire.DEST_AD1, Destinataire.DEST_AD2, Destinataire.DEST_MAIL, " & _
                  " DOMICILIATION_Destinataire.DOD_CODE, DOMICILIATION_Destinataire.DOD_IBAN, " & _
                  " DOMICILIATION_Destinataire.DOD_AGENCE , REPERE_Destinataire.DEST_MONTANT, " & _
                  " REPERE_Destinataire.DEST_REF_ID, REPERE_Destinataire.DEST_RI, " & _
                  " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS, Destinataire.DEST_REF, Destinataire.DEST_CODEPAYS, " & _
                  " REPERE_Destinataire.DEST_DEVISE " & _
                  " FROM Destinataire " & _
                  " INNER JOIN ((DOMICILIATION_Destinataire LEFT JOIN BANQUE ON DOMICILIATION_Destinataire.ID_BANQUE=BANQUE.ID_BANQUE) " & _
                  " INNER JOIN REPERE_Destinataire ON DOMICILIATION_Destinataire.DOD_CODE = REPERE_Destinataire.DOD_CODE) ON Destinataire.ID_DEST=DOMICILIATION_Destinataire.ID_DEST " & _
                   " WHERE DOMICILIATION_Destinataire.ID_DEST = " & drgrouped.Item("ID_DEST").ToString() & " AND REPERE_Destinataire.DEST_REPERE = '" & drgrouped.Item("DD_REPERE").ToString().Replace("'", "''") & "' " & _
                    " ORDER BY DOMICILIATION_Destinataire.DOD_AGENCE, REPERE_Destinataire.DEST_REPERE ;"

                objDatatable = BaseDeDonnees.RecupererDonneesBase(strRequeteSql, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
                ' DOD_IBAN2 holds the display form of the IBAN and is filled only when the IBAN is
                ' non-empty and the bank country is known; otherwise it stays null.
                If Not objDatatable.Columns.Contains("DOD_IBAN2") Then objDatatable.Columns.Add(New DataColumn("DOD_IBAN2"))
                For Each drFournis In objDatatable.Rows
                    If drFournis.Item("DOD_IBAN") IsNot DBNull.Value AndAlso drFournis.Item("BQE_CODEPAYS") IsNot DBNull.Value AndAlso drFournis.Item("DOD_IBAN").ToString <> "" Then
                        drFournis.Item("DOD_IBAN2") = GeneralFormaterIbanBban(drFournis.Item("DOD_IBAN"), "1", drFournis.Item("BQE_CODEPAYS"))
                    End If
                Next

                ' These columns receive full country names looked up from the country table below.
                If Not objDatatable.Columns.Contains("PAYS_DEST") Then objDatatable.Columns.Add(New DataColumn("PAYS_DEST"))
                If Not objDatatable.Columns.Contains("PAYS_BANQUE") Then objDatatable.Columns.Add(New DataColumn("PAYS_BANQUE"))

                objDatableMere = New DataTable
                Dim strSqlString = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS ORDER BY DEV_ISO_PAYS;"
                ' The country list comes from the separate PAYSDEVISE database, not from the SEPA
                ' module's database.
                objDatableMere = BaseDeDonnees.RecupererDonneesBase(strSqlString, BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)

                ' The sorted view is only used to check that the country table has rows; the
                ' lookups below query the table itself.
                view = New DataView(objDatableMere)
                view.Sort = "DEV_ISO_PAYS"

                ' Only the first result row gets country names; these are enough for the
                ' recipient's country, since every row shares the same recipient.
                If view.Table.Rows.Count > 0 Then

                    drAfourir = Nothing
                    drAfourir = objDatableMere.Select("DEV_ISO_PAYS = '" & objDatatable.Rows(0).Item("DEST_CODEPAYS").ToString() & "'", "DEV_ISO_PAYS")
                    ' Length is converted to Boolean, so any match count other than 0 is true; for
                    ' example, one matching country row copies its label into PAYS_DEST.
                    If drAfourir.Length Then objDatatable.Rows(0).Item("PAYS_DEST") = drAfourir(0).Item("DEV_INTITULE_PAYS")

                    drAfourir = Nothing
                    drAfourir = objDatableMere.Select("DEV_ISO_PAYS = '" & objDatatable.Rows(0).Item("BQE_CODEPAYS").ToString() & "'", "DEV_ISO_PAYS")
                    If drAfourir.Length Then objDatatable.Rows(0).Item("PAYS_BANQUE") = drAfourir(0).Item("DEV_INTITULE_PAYS")

                End If

                ' The detail report receives its title with the recipient code, the company name,
                ' a group caption that is empty when DD_REPERE is null, and the row count.
                Rapport = New XR_SDD_GroupeDestinatairesDetail(objDatatable, _
                                                                       TurboDLL.General.Traduire("Détail du destinataire") & " : " & drgrouped.Item("DEST_CODE").ToString(), _
                                                                       TurboDLL.General.gstrSocieteSelectionne, _
                                                                       TurboDLL.General.Traduire("Groupe") & " : " & IIf(drgrouped.Item("DD_REPERE") Is DBNull.Value, "", drgrouped.Item("DD_REPERE").ToString()).ToString(), _
                                                                       objDatatable.Rows.Count)

                ' The preview's export skips the options dialog and saves through a file dialog;
                ' every report built here gets the same settings.
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            Else
                'Procédure physique
                Dim objSelection As Object()

                ' From the query built below: index 0 is the group label, 1–2 the recipient code
                ' range, 3–4 the company name range and 5–6 the bank name range.
                objSelection = Recherche.RechercheRecupererElementRecherche

                ' Création de la clause WHERE
                Dim strRequeteSql As String = "SELECT SOCIETE_Destinataire.SOC_CODE, " & _
                  " Destinataire.DEST_CODEPAYS, Destinataire.DEST_CODE, Destinataire.DEST_RS, " & _
                  " Destinataire.DEST_AD1, Destinataire.DEST_AD2, Destinataire.DEST_MAIL, " & _
                  " DOMICILIATION_Destinataire.DOD_CODE, DOMICILIATION_Destinataire.DOD_IBAN, " & _
                  " DOMICILIATION_Destinataire.DOD_AGENCE , REPERE_Destinataire.DEST_REPERE, REPERE_Destinataire.DEST_MONTANT, " & _
                  " REPERE_Destinataire.DEST_REF_ID, REPERE_Destinataire.DEST_RI, " & _
                  " BANQUE.BQE_NOM, BANQUE.BQE_BIC, BANQUE.BQE_CODEPAYS, REPERE_Destinataire.DEST_DEVISE " & _
                  " FROM (Destinataire " & _
                  " INNER JOIN ((DOMICILIATION_Destinataire LEFT JOIN BANQUE ON DOMICILIATION_Destinataire.ID_BANQUE=BANQUE.ID_BANQUE) " & _
                  " INNER JOIN REPERE_Destinataire ON DOMICILIATION_Destinataire.DOD_CODE = REPERE_Destinataire.DOD_CODE) ON Destinataire.ID_DEST=DOMICILIATION_Destinataire.ID_DEST) " & _
                  " INNER JOIN SOCIETE_Destinataire ON Destinataire.ID_DEST = SOCIETE_Destinataire.ID_DEST " & _
                   " WHERE SOCIETE_Destinataire.SOC_CODE = " & General.gintSocieteSelectionne.ToString() & " AND REPERE_Destinataire.DEST_REPERE='" & objSelection(0).ToString().Replace("'", "''") & "'"

                ' Each bound is added only when non-empty, and the bounds are inclusive string
                ' comparisons; for example, "A" and "C" give DEST_CODE>='A' AND DEST_CODE<='C'. A
                ' Nothing element compares equal to "" and is skipped.
                If DirectCast(objSelection(1), String) <> "" Then strRequeteSql = strRequeteSql & " AND Destinataire.DEST_CODE>='" & objSelection(1).ToString().Replace("'", "''") & "'"
                If DirectCast(objSelection(2), String) <> "" Then strRequeteSql = strRequeteSql & " AND Destinataire.DEST_CODE<='" & objSelection(2).ToString().Replace("'", "''") & "'"
                If DirectCast(objSelection(3), String) <> "" Then strRequeteSql = strRequeteSql & " AND Destinataire.DEST_RS>='" & objSelection(3).ToString().Replace("'", "''") & "'"
                If DirectCast(objSelection(4), String) <> "" Then strRequeteSql = strRequeteSql & " AND Destinataire.DEST_RS<='" & objSelection(4).ToString().Replace("'", "''") & "'"
                If DirectCast(objSelection(5), String) <> "" Then strRequeteSql = strRequeteSql & " AND BANQUE.BQE_NOM>='" & objSelection(5).ToString().Replace("'", "''") & "'"
                If DirectCast(objSelection(6), String) <> "" Then strRequeteSql = strRequeteSql & " AND BANQUE.BQE_NOM<='" & objSelection(6).ToString().Replace("'", "''") & "'"
                ' gestion de l'ordre de tri sur le nom de la societe
                strRequeteSql &= " ORDER BY Destinataire.DEST_RS, DOMICILIATION_Destinataire.DOD_AGENCE, REPERE_Destinataire.DEST_REPERE ;"

                ' lancement de l'execution de la requete de création du rapport detaillé des destinataires
                Dim objDatatable As DataTable = BaseDeDonnees.RecupererDonneesBase(strRequeteSql, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
                ' DEST_MONTANT2 is created here but gets no values in this method.
                If Not objDatatable.Columns.Contains("DEST_MONTANT2") Then objDatatable.Columns.Add(New DataColumn("DEST_MONTANT2"))
                If Not objDatatable.Columns.Contains("DOD_IBAN2") Then objDatatable.Columns.Add(New DataColumn("DOD_IBAN2"))

                ' IBANs are formatted the same way as in the detail path, with the bank country
                ' passed to GeneralFormaterIbanBban.
                For Each drMandat As DataRow In objDatatable.Rows
                    If drMandat.Item("DOD_IBAN") IsNot DBNull.Value AndAlso drMandat.Item("BQE_CODEPAYS") IsNot DBNull.Value AndAlso drMandat.Item("DOD_IBAN").ToString <> "" Then
                        drMandat.Item("DOD_IBAN2") = GeneralFormaterIbanBban(drMandat.Item("DOD_IBAN"), "1", drMandat.Item("BQE_CODEPAYS"))
                    End If
                Next

                ' création du rapport
                RecupererTriFrame2()
                ' The list report sorts on three keys. strChampTri holds a grid column name, which
                ' is mapped to the matching data column; the first key uses SensTriDevExpress and
                ' the other two have fixed directions.
                Dim strListeCol(2) As String
                Dim oSens(2) As DevExpress.XtraReports.UI.XRColumnSortOrder
                ' strChampTri is overwritten with the mapped data column name, so the module-level
                ' value changes after this call.
                Select Case strChampTri
                    ' For example, DD_MONTANT sorts by DEST_MONTANT in the chosen direction, then
                    ' DEST_RS and DEST_CODE ascending.
                    Case "DD_MONTANT"
                        strChampTri = "DEST_MONTANT"
                        strListeCol(0) = strChampTri
                        strListeCol(1) = "DEST_RS"
                        strListeCol(2) = "DEST_CODE"

                        oSens(0) = SensTriDevExpress
                        oSens(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        oSens(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    Case "DD_DEVISE"
                        strChampTri = "DEST_DEVISE"
                        strListeCol(0) = strChampTri
                        strListeCol(1) = "DEST_RS"
                        strListeCol(2) = "DEST_CODE"

                        oSens(0) = SensTriDevExpress
                        oSens(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        oSens(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    ' The label and RI columns both sort by DEST_RI; ties are broken by code
                    ' ascending, then amount descending.
                    Case "DD_LIBELLE", "DD_RI"
                        strChampTri = "DEST_RI"
                        strListeCol(0) = strChampTri
                        strListeCol(1) = "DEST_CODE"
                        strListeCol(2) = "DEST_MONTANT"
                        oSens(0) = SensTriDevExpress
                        oSens(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        oSens(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    ' Reference sorting ties on code ascending, then amount descending, like the
                    ' RI case.
                    Case "DD_REF", "DEST_REF_ID"
                        strChampTri = "DEST_REF_ID"
                        strListeCol(0) = strChampTri
                        strListeCol(1) = "DEST_CODE"
                        strListeCol(2) = "DEST_MONTANT"
                        oSens(0) = SensTriDevExpress
                        oSens(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        oSens(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    ' Sorting by company name puts larger amounts first among equal names, then
                    ' orders by code.
                    Case "DD_RS"
                        strChampTri = "DEST_RS"
                        strListeCol(0) = strChampTri
                        strListeCol(1) = "DEST_MONTANT"
                        strListeCol(2) = "DEST_CODE"
                        oSens(0) = SensTriDevExpress
                        oSens(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        oSens(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    ' These names already match data columns, so strChampTri is used as it stands.
                    Case "BQE_NOM", "DEST_CODEPAYS"
                        strListeCol(0) = strChampTri
                        strListeCol(1) = "DEST_RS"
                        strListeCol(2) = "DEST_CODE"
                        oSens(0) = SensTriDevExpress
                        oSens(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        oSens(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending

                    ' Any other value, including an empty one, sorts by DEST_CODE; the third key
                    ' repeats DEST_CODE, so only two keys take effect.
                    Case Else
                        strChampTri = "DEST_CODE"
                        strListeCol(0) = strChampTri
                        strListeCol(1) = "DEST_MONTANT"
                        strListeCol(2) = "DEST_CODE"
                        oSens(0) = SensTriDevExpress
                        oSens(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        oSens(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                End Select

                ' The selection captions are passed as bank range, then company name range, then
                ' code range, each built from its start and end bound, followed by the group
                ' caption and the sort setup.
                Rapport = New XR_SDD_GroupeDestinataireListe(objDatatable, TurboDLL.General.gstrSocieteSelectionne, strTri, Recherche.RecherchePanelRecherchePresent, _
                          RecupererSelection(DirectCast(objSelection(5), String), objSelection(6).ToString()), RecupererSelection(DirectCast(objSelection(3), String), objSelection(4).ToString()), _
                          RecupererSelection(DirectCast(objSelection(1), String), objSelection(2).ToString()), _
                          TurboDLL.General.Traduire("Groupe") & " : " & objSelection(0).ToString(), strListeCol, oSens)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            End If
        Else
            ' Special states replace the normal report with execution reports or payment
            ' schedules.
            Select Case strEtatSpecial
                ' Report of due orders reaching execution.
                Case "SDDAExecution"
                    'Display Rapport Ordres Dus arrivant à Execution
                    CreerReportDocumentSDD_ARRIVANT_A_EXECUTION()

                ' Report of automatic entries reaching their due date.
                Case "SDDAutoEcheance"
                    CreerReportDocumentSDD_AUTO_ARRIVANT_A_EXECUTION()

                ' Both schedule variants share the "#Echeancier" help index.
                Case "EcheancierDest", "EcheancierDestGroupe"
                    'Display Rapport Echeancier destinataire
                    strIndexAide = "#Echeancier"
                    ' The single-schedule variant cuts objTableDonnees into consecutive runs with
                    ' the same ICS and MANDAT_REF and renders one schedule per run. Rows must
                    ' already be grouped by that pair: for example, A/1, A/1, B/2, A/1 gives three
                    ' schedules, not two.
                    If strEtatSpecial = "EcheancierDest" Then
                        Dim objRapportComplet As New DevExpress.XtraReports.UI.XtraReport
                        Rapport = New DevExpress.XtraReports.UI.XtraReport
                        Dim intNbLignesSelectionnees As Integer = 0

                        Dim strICSRef As String = String.Empty
                        Dim stRibRef As String = String.Empty
                        Dim objNewDatatable As New DataTable

                        ' Copy then Clear leaves an empty table with the same columns, so
                        ' ImportRow keeps every field of the source rows.
                        objNewDatatable = objTableDonnees.Copy
                        objNewDatatable.Clear()

                        blnProvientDePlusieursFichiers = True

                        For Each drOrdre As DataRow In objTableDonnees.Rows
                            intNbLignesSelectionnees += 1

                            ' The first row sets the reference pair; a row whose ICS is empty
                            ' leaves the reference unset, so the next row sets it again.
                            If strICSRef = String.Empty Then
                                strICSRef = drOrdre("ICS").ToString()
                                stRibRef = drOrdre("MANDAT_REF").ToString()
                            End If

                            If drOrdre("ICS").ToString() = strICSRef AndAlso drOrdre("MANDAT_REF").ToString() = stRibRef Then
                                objNewDatatable.ImportRow(drOrdre)
                            Else
                                ' When the pair changes, the rows collected so far are rendered.
                                ' CreateDocument must run before the pages exist to be copied into
                                ' the combined report. Collection then restarts with the current
                                ' row.
                                Rapport = New XR_SDD_EcheancierDestinataire(objNewDatatable)
                                Rapport.CreateDocument()
                                objRapportComplet.Pages.AddRange(Rapport.Pages)
                                objNewDatatable.Clear()
                                objNewDatatable.ImportRow(drOrdre)
                                stRibRef = drOrdre("MANDAT_REF")
                                strICSRef = drOrdre("ICS")
                            End If
                        Next

                        ' The last run is rendered after the loop; with an empty objTableDonnees
                        ' this renders a schedule from an empty table.
                        Rapport = New XR_SDD_EcheancierDestinataire(objNewDatatable)
                        Rapport.CreateDocument()
                        objRapportComplet.Pages.AddRange(Rapport.Pages)
                        ' Rapport becomes the combined report; the per-run reports are only used
                        ' to produce pages.
                        Rapport = objRapportComplet

                    Else
                        ' The group variant builds schedules for each selected grid row that is
                        ' marked automatic, warns about the others, shows the preview itself and
                        ' then disposes the report.
                        Rapport = New DevExpress.XtraReports.UI.XtraReport

                        Dim lstDestinatairesNonSelectionnes As New List(Of String)
                        Dim objNewDatatable As New DataTable

                        ' Columns expected by the schedule report; only DEST_MONTANT is typed, as
                        ' Double, and the rest hold strings.
                        objNewDatatable.Columns.Add("DEST_RS")
                        objNewDatatable.Columns.Add("DOD_RIB")
                        objNewDatatable.Columns.Add("DOD_AGENCE")
                        objNewDatatable.Columns.Add("DEST_MONTANT", Type.GetType("System.Double"))
                        objNewDatatable.Columns.Add("DEST_LIBELLE")
                        objNewDatatable.Columns.Add("DEST_REF")
                        objNewDatatable.Columns.Add("PREL_PERMANENT")
                        objNewDatatable.Columns.Add("DATE_PREL")
                        objNewDatatable.Columns.Add("MANDAT_REF")
                        objNewDatatable.Columns.Add("ICS")

                        ' GetSelectedRows returns the view's row handles, which GetDataRow turns
                        ' back into data rows.
                        For Each intRowHandle As Integer In DataGrid1.gvFrame2SDDGroupeDeDest.GetSelectedRows()
                            Dim drDest As DataRow
                            Dim drRepereDest As DataRow
                            Dim drDom As DataRow
                            Dim drAssoc As DataRow

                            objNewDatatable.Clear()

                            drAssoc = DataGrid1.gvFrame2SDDGroupeDeDest.GetDataRow(intRowHandle)
                            ' Each selection is resolved to its group entry (by recipient,
                            ' domiciliation and group label), its recipient and its domiciliation.
                            drRepereDest = BaseDeDonnees.RecupererDonneesDataRow(String.Format("SELECT * FROM REPERE_DESTINATAIRE WHERE ID_DEST = {0} AND DOD_CODE = {1} AND DEST_REPERE = '{2}'", drAssoc("ID_DEST"), drAssoc("DOD_CODE"), drAssoc("DD_REPERE").ToString().Replace("'", "''")), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, Nothing, True, -1, Nothing, Nothing)
                            drDest = BaseDeDonnees.RecupererDonneesDataRow(String.Format("SELECT * FROM DESTINATAIRE WHERE ID_DEST = {0}", drAssoc("ID_DEST")), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, Nothing, True, -1, Nothing, Nothing)
                            drDom = BaseDeDonnees.RecupererDonneesDataRow(String.Format("SELECT * FROM DOMICILIATION_DESTINATAIRE WHERE DOD_CODE = {0}", drAssoc("DOD_CODE")), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, Nothing, True, -1, Nothing, Nothing)

                            ' Only entries flagged DEST_AUTO produce schedule lines; the others
                            ' are collected for the warning message.
                            If TurboDLL.General.TransformeCBool(drRepereDest("DEST_AUTO")) Then
                                Dim strNbEcheance As String = "0"
                                ' intNbEcheance is the gap between two due dates in months, and
                                ' intH is the number of due dates to produce.
                                Dim intNbEcheance As Integer = drRepereDest("DEST_PERIODICITE")
                                ' The first due date is DEST_TOP_DATE, or DEST_PREMIER_AVP when
                                ' DEST_TOP_DATE is null.
                                Dim datA As Date = If(drRepereDest("DEST_TOP_DATE") Is DBNull.Value, drRepereDest("DEST_PREMIER_AVP"), drRepereDest("DEST_TOP_DATE"))
                                Dim intH As Integer = 0
                                Dim datG As Date = Nothing
                                Dim oNvCollection As System.Collections.Specialized.NameValueCollection
                                Dim strSQl As String
                                Dim objTable As DataTable
                                ' A positive DEST_NB_AVP gives a fixed count starting at
                                ' DEST_PREMIER_AVP; for example, 4 dates every 3 months from
                                ' January gives January, April, July and October.
                                If Not TurboDLL.General.IsEmpty(drRepereDest("DEST_NB_AVP"), True) AndAlso TurboDLL.General.TransformeCInt(drRepereDest("DEST_NB_AVP"), 0D) > 0 Then
                                    intH = drRepereDest("DEST_NB_AVP")
                                    datA = drRepereDest("DEST_PREMIER_AVP")
                                ElseIf Not TurboDLL.General.IsEmpty(drRepereDest("DEST_FIN_AVP"), True) Then
                                    datG = drRepereDest("DEST_FIN_AVP")
                                    intH = 1
                                ElseIf intH = 0 Then
                                    strNbEcheance = "1"
                                    intH = 12
                                End If

                                oNvCollection = New System.Collections.Specialized.NameValueCollection

                                ' Mandates are read for the domiciliation, narrowed to ID_MANDAT
                                ' when the entry names one.
                                strSQl = "SELECT * FROM MANDAT WHERE DOD_CODE = " & drRepereDest("DOD_CODE").ToString() & If(TurboDLL.General.IsEmpty(drRepereDest("ID_MANDAT"), True), "", " AND MANDAT.ID_MANDAT = " & drRepereDest("ID_MANDAT").ToString())
                                objTable = BaseDeDonnees.RecupererDonneesBase(strSQl, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, False, Nothing, -1, Nothing, Nothing)

                                If Not IsNothing(objTable) AndAlso objTable.Rows.Count > 0 Then
                                    For Each drIcsRef As DataRow In objTable.Rows
                                        ' The collection is keyed by MANDAT_REF with the ICS as
                                        ' value; a repeated reference merges its values into one
                                        ' comma-separated entry instead of adding a new one.
                                        oNvCollection.Add(drIcsRef("MANDAT_REF").ToString(), drIcsRef("MANDAT_ICS").ToString())
                                    Next
                                End If

                                Dim intIterator As Integer = 0

                                ' One schedule is rendered per distinct mandate reference; an
                                ' automatic entry without any mandate adds no pages and no
                                ' warning.
                                For intIterator = 0 To (oNvCollection.Count - 1)
                                    Dim intCpt2 As Integer = 0
                                    Dim drNewLign As DataRow

                                    ' Despite the names, strICS receives the mandate reference
                                    ' (the key) and strMandatR the ICS (the value); the row
                                    ' assignments below put each into its matching column.
                                    Dim strICS As String = oNvCollection.GetKey(intIterator).ToString()
                                    Dim strMandatR As String = oNvCollection.Item(intIterator).ToString()

                                    ' In end-date mode, each pass extends intH while the due
                                    ' date's month is not after the end month. For example, from
                                    ' 15 January monthly until 20 March, the month differences are
                                    ' 2, 1 and 0, so three lines are kept; April gives -1 and
                                    ' stops the loop.
                                    While intCpt2 < intH
                                        ' A Date left at Nothing holds its minimum value, so this
                                        ' test is true only when an end date was read.
                                        If datG <> Nothing Then
                                            If DateDiff(DateInterval.Month, datA.AddMonths(intNbEcheance * intCpt2), datG) >= 0 Then
                                                intH += 1
                                            Else
                                                Exit While
                                            End If
                                        End If

                                        drNewLign = objNewDatatable.NewRow

                                        drNewLign("DEST_RS") = drDest("DEST_RS")
                                        ' Unlike the list reports, the IBAN is formatted with an
                                        ' empty country code.
                                        drNewLign("DOD_RIB") = GeneralFormaterIbanBban(drDom("DOD_IBAN"), "1", "")
                                        drNewLign("DOD_AGENCE") = drDom("DOD_AGENCE")
                                        drNewLign("DEST_MONTANT") = CDbl(drRepereDest("DEST_MONTANT"))
                                        drNewLign("DEST_LIBELLE") = drRepereDest("DEST_RI")
                                        drNewLign("DEST_REF") = drRepereDest("DEST_REF_ID")
                                        drNewLign("PREL_PERMANENT") = strNbEcheance
                                        ' The due date is the first date plus period times index
                                        ' months; for example, index 2 with a 3-month period is
                                        ' six months after the start.
                                        drNewLign("DATE_PREL") = datA.AddMonths(intNbEcheance * intCpt2)
                                        drNewLign("MANDAT_REF") = strICS
                                        drNewLign("ICS") = strMandatR
                                        objNewDatatable.Rows.Add(drNewLign)

                                        intCpt2 += 1
                                    End While

                                    ' Each mandate's lines are rendered on their own and their
                                    ' pages appended to Rapport; the table is then cleared for the
                                    ' next mandate.
                                    Dim rptR As XR_SDD_EcheancierDestinataire = New XR_SDD_EcheancierDestinataire(objNewDatatable)
                                    rptR.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                                    rptR.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                                    rptR.CreateDocument()
                                    Rapport.Pages.AddRange(rptR.Pages)

                                    objNewDatatable.Clear()
                                Next

                            Else
                                ' Non-automatic entries are remembered by company name for the
                                ' warning below.
                                lstDestinatairesNonSelectionnes.Add(drDest("DEST_RS"))
                            End If

                        Next

                        Dim intNbDestnonSelectionne As Integer = lstDestinatairesNonSelectionnes.Count

                        ' Message 59292 gets the total count and at most two names, with ",..."
                        ' added beyond two; for example, four names give "A, B,..." with a count
                        ' of 4.
                        If intNbDestnonSelectionne > 0 Then
                            If lstDestinatairesNonSelectionnes.Count > 2 Then lstDestinatairesNonSelectionnes.RemoveRange(2, lstDestinatairesNonSelectionnes.Count - 2)
                            Alerte1.AlerteAfficherMessage(59292, intNbDestnonSelectionne, TurboDLL.General.ListOfStringToListWithComma(lstDestinatairesNonSelectionnes, ", ", "", False) & If(intNbDestnonSelectionne > 2, ",...", ""), "")
                        End If

                        ' The preview opens only when at least one page was produced; otherwise
                        ' message 1133 is shown.
                        If Rapport.Pages.Count > 0 Then
                            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                            Rapport.ShowPreviewMarginLines = False
                            Rapport.ShowPrintingWarnings = False
                            Rapport.ShowPreviewDialog()
                        Else
                            Alerte1.AlerteAfficherMessage(1133, "", "", "")
                        End If

                        ' The report is disposed and cleared here, so unlike the other paths this
                        ' one leaves no report in Rapport for the caller.
                        Rapport.Dispose()
                        Rapport = Nothing
                    End If
            End Select
        End If

    End Sub

#End Region

#End Region

#End Region

End Module
