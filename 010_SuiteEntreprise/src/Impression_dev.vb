' Builds the DevExpress report for the SEPA B2B direct debit recipient view and stores it in the
' module-level Rapport. When no special report is requested, the code either prints one selected
' recipient in detail or prints the filtered list of the selected company's recipients. In both
' cases it fills computed columns onto the query result before handing the table to the report
' class. Named special reports are passed to other builders, or built here from the module-level
' objTableDonnees. Export options are set the same way on each report built here.
Imports TurboDLL

Imports System.Drawing.Printing
Imports DevExpress.XtraRichEdit.Commands

Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting


Partial Module Impression


    '------------------------------------------ SDD B2B - VUE DESTINATAIRES -----------------------------------------------------------------
#Region "SDD_B2B_VUE_DESTINATAIRES"
    ''' <summary>
    ''' Reads the module-level state strEtatSpecial, blnElementSelectionne, the selected company and
    ''' element IDs, and the search panel, and leaves the result in Rapport for the caller to
    ''' preview or print.
    ''' </summary>
    Private Sub CreerReportDocumentSDD_B2B_DESTINATAIRES()
        Dim objTableCopieDestinataire As DataTable
        Dim strSQL As String
        Dim objDataView As DataView

        If strEtatSpecial Is Nothing Then

            '''' IMPRESSION DE LA FICHE DES DESTINATAIRES '''''''''''''''''''''''
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            If blnElementSelectionne Then

                ' Returns one row per domiciliation and repère pair. The LEFT JOINs keep a
                ' recipient that has no domiciliation as a single row of NULLs. For example, two
                ' domiciliations with three repères and with none give four rows.
                strSQL = "SELECT Destinataire.ID_DEST, " _
                     & "Destinataire.DEST_CODE, " _
                     & "Destinataire.DEST_RS, " _
                     & "Destinataire.DEST_CODEPAYS, " _
                     & "Destinataire.DEST_REF,  " _
                     & "Destinataire.DEST_AD1, " _
                     & "Destinataire.DEST_AD2, " _
                     & "Destinataire.DEST_MAIL,  " _
                     & "DOMICILIATION_Destinataire.DOD_CODE, " _
                     & "DOMICILIATION_Destinataire.DOD_IBAN,  " _
                     & "DOMICILIATION_Destinataire.DOD_AGENCE , " _
                     & "REPERE_Destinataire.DEST_REPERE, " _
                     & "REPERE_Destinataire.DEST_MONTANT, " _
                     & "REPERE_Destinataire.DEST_DEVISE,  " _
                     & "REPERE_Destinataire.DEST_REF_ID, " _
                     & "'1' AS DOD_TYPE, " _
                     & "REPERE_Destinataire.DEST_RI,  " _
                     & "BANQUE.BQE_NOM, " _
                     & "BANQUE.BQE_BIC, " _
                     & "BANQUE.BQE_CODEPAYS  " _
                     & "FROM Destinataire  " _
                     & "LEFT JOIN ((DOMICILIATION_Destinataire " _
                     & "LEFT JOIN BANQUE ON DOMICILIATION_Destinataire.ID_BANQUE=BANQUE.ID_BANQUE)  " _
                     & "LEFT JOIN REPERE_Destinataire ON DOMICILIATION_Destinataire.DOD_CODE = REPERE_Destinataire.DOD_CODE) " _
                     & "ON Destinataire.ID_DEST=DOMICILIATION_Destinataire.ID_DEST  " _
                     & "WHERE Destinataire.ID_DEST = " & General.gintIdElementSelectionne & " " _
                     & "ORDER BY DOMICILIATION_Destinataire.DOD_AGENCE, REPERE_Destinataire.DEST_REPERE ;"

                ' RECUPERATION DES INFORMATIONS DU DESTINATAIRE SELECTIONNE...
                objTableCopieDestinataire = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
                ' With no rows, Rapport is set to Nothing so callers get no report, and the method
                ' returns before any columns are added.
                If objTableCopieDestinataire Is Nothing OrElse objTableCopieDestinataire.Rows.Count = 0 Then
                    Rapport = Nothing
                    Exit Sub
                End If

                ' These columns hold values computed below and are not returned by the query. The
                ' Contains check avoids a DuplicateNameException if a column already exists.
                If Not objTableCopieDestinataire.Columns.Contains("DOD_IBAN2") Then
                    objTableCopieDestinataire.Columns.Add(New DataColumn("DOD_IBAN2"))
                End If

                If Not objTableCopieDestinataire.Columns.Contains("PAYS_DEST") Then
                    objTableCopieDestinataire.Columns.Add(New DataColumn("PAYS_DEST"))
                End If

                If Not objTableCopieDestinataire.Columns.Contains("PAYS_BANQUE") Then
                    objTableCopieDestinataire.Columns.Add(New DataColumn("PAYS_BANQUE"))
                End If

                ' RECUPERATION DES INFOS PAYS...
                Dim objTablePays As New DataTable
                ' Country names come from the separate PAYSDEVISE database and are matched by ISO
                ' code both for the recipient and for each bank.
                strSQL = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS ORDER BY DEV_ISO_PAYS;"
                objTablePays = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)

                objDataView = New DataView(objTablePays)
                objDataView.Sort = "DEV_ISO_PAYS"

                Dim dRows() As DataRow
                dRows = Nothing

                ' All rows share the same ID_DEST, so the recipient's country is looked up once
                ' from the first row.
                dRows = objTablePays.Select("DEV_ISO_PAYS = '" & objTableCopieDestinataire.Rows(0).Item("DEST_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")
                If dRows.Length <> 0 Then objTableCopieDestinataire.Rows(0).Item("PAYS_DEST") = dRows(0).Item("DEV_INTITULE_PAYS")


                Dim objRow As DataRow = Nothing
                For Each objRow In objTableCopieDestinataire.Rows

                    ' The formatted IBAN is computed only when the IBAN, the type and the bank
                    ' country are all present and not empty. Rows coming from a missing
                    ' domiciliation keep DOD_IBAN2 as DBNull. DOD_TYPE is always the literal '1'
                    ' from the query, so CInt gives 1.
                    If Not objRow.Item("DOD_IBAN") Is System.DBNull.Value AndAlso Not objRow.Item("DOD_TYPE") Is System.DBNull.Value AndAlso Not objRow.Item("BQE_CODEPAYS") Is System.DBNull.Value AndAlso objRow.Item("DOD_IBAN").ToString <> "" AndAlso objRow.Item("DOD_TYPE").ToString <> "" Then
                        objRow.Item("DOD_IBAN2") = GeneralFormaterIbanBban(objRow.Item("DOD_IBAN"), CInt(objRow.Item("DOD_TYPE")), objRow.Item("BQE_CODEPAYS"))
                    End If

                    ' Skips the country lookups when the country table came back empty.
                    If objDataView.Table.Rows.Count > 0 Then

                        ' RECUPERE LE PAYS A PARTIR DE sES CODES ISO
                        dRows = Nothing
                        dRows = objTablePays.Select("DEV_ISO_PAYS = '" & objRow.Item("BQE_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")
                        If dRows.Length <> 0 Then objRow.Item("PAYS_BANQUE") = dRows(0).Item("DEV_INTITULE_PAYS")

                        ' Copies the recipient country found on the first row to every row,
                        ' including a DBNull if that lookup failed.
                        objRow.Item("PAYS_DEST") = objTableCopieDestinataire.Rows(0).Item("PAYS_DEST")

                    End If

                Next

                ' After the For Each, objRow still refers to the last row. Its DEST_CODE is the
                ' same as on every other row, because the query filters on a single recipient.
                Rapport = New SuiteEntreprise.XR_SDD_DestinatairesDetail(objTableCopieDestinataire, _
                                            TurboDLL.General.TransformeCStr(objRow.Item("DEST_CODE"), False, True), _
                                            TurboDLL.General.gstrSocieteSelectionne, _
                                            objTableCopieDestinataire.Rows.Count)
                ' The export skips the options dialog and asks for the target file through a save
                ' dialog.
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            Else

                ' SI UN ELEMENT EST SELECTIONNE DANS LA LISTE ET QUE L'ON DEMANDE L'IMPRESSION DE LA LISTE DES DESTINATAIRES ==>
                ' ALORS ON SAUTE CE POINT POUR TRAITER LA LISTE...

                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ''''' IMPRESSION DE LA LISTE DES DESTINATAIRES '''''''''''''''''
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

                ' ON RECUPERE LES ELEMENTS DE TRI...
                Dim tab(7) As Object

                ' Empty-string defaults let the RecupererSelection calls below work on tab even
                ' when no search panel supplies values.
                tab(0) = ""
                tab(1) = ""
                tab(2) = ""
                tab(3) = ""
                tab(4) = ""
                tab(5) = ""
                tab(6) = ""
                tab(7) = ""

                Dim strREPERE As String = ""

                If Recherche.RecherchePanelRecherchePresent Then
                    tab = Recherche.RechercheRecupererElementRecherche
                End If

                ' ON RECUPERE LES DESTINATAIRES DE LA SOCIETE SELECTIONNEE...
                strSQL = "SELECT SOCIETE_Destinataire.SOC_CODE, " _
                     & "Destinataire.ID_DEST, " _
                     & "Destinataire.DEST_CODE, " _
                     & "Destinataire.DEST_RS, " _
                     & "Destinataire.DEST_CODEPAYS, " _
                     & "Destinataire.DEST_REF,  " _
                     & "Destinataire.DEST_AD1, " _
                     & "Destinataire.DEST_AD2,  " _
                     & "DOMICILIATION_Destinataire.DOD_CODE, " _
                     & "DOMICILIATION_Destinataire.DOD_IBAN, " _
                     & "'1' AS DOD_TYPE,  " _
                     & "DOMICILIATION_Destinataire.DOD_AGENCE , " _
                     & "REPERE_Destinataire.DEST_REPERE, " _
                     & "REPERE_Destinataire.DEST_MONTANT,  " _
                     & "BANQUE.BQE_NOM, " _
                     & "BANQUE.BQE_BIC, " _
                     & "BANQUE.BQE_CODEPAYS  " _
                     & "FROM (Destinataire Destinataire INNER JOIN SOCIETE_Destinataire " _
                     & "ON Destinataire.ID_DEST=SOCIETE_Destinataire.ID_DEST)  " _
                     & "LEFT JOIN ((DOMICILIATION_Destinataire " _
                     & "LEFT JOIN BANQUE ON DOMICILIATION_Destinataire.ID_BANQUE=BANQUE.ID_BANQUE)  " _
                     & "LEFT JOIN REPERE_Destinataire ON DOMICILIATION_Destinataire.DOD_CODE = REPERE_Destinataire.DOD_CODE) " _
                     & "ON Destinataire.ID_DEST=DOMICILIATION_Destinataire.ID_DEST  " _
                     & "WHERE SOCIETE_Destinataire.SOC_CODE = " & General.gintSocieteSelectionne.ToString

                If Recherche.RecherchePanelRecherchePresent Then
                    ' When the first element evaluates to True, the repère in the second element
                    ' becomes an exact-match filter and is also kept for the report's selection
                    ' text.
                    If tab(0) = True Then
                        ' Each single quote is doubled so the typed value stays inside the SQL
                        ' literal. For example, O'Neil becomes O''Neil.
                        strSQL &= " AND REPERE_Destinataire.DEST_REPERE='" & tab(1).ToString.Replace("'", "''") & "'"
                        strREPERE = tab(1)
                    End If

                    ' Each pair of elements gives optional inclusive bounds: 6 and 7 bound the
                    ' recipient code, 4 and 5 the company name, and 2 and 3 the bank name. An
                    ' empty bound is simply not applied.
                    If tab(6) <> "" Then strSQL &= " AND Destinataire.DEST_CODE>='" & tab(6).ToString.Replace("'", "''") & "'"
                    If tab(7) <> "" Then strSQL &= " AND Destinataire.DEST_CODE<='" & tab(7).ToString.Replace("'", "''") & "'"

                    If tab(4) <> "" Then strSQL &= " AND Destinataire.DEST_RS>='" & tab(4).ToString.Replace("'", "''") & "'"
                    If tab(5) <> "" Then strSQL &= " AND Destinataire.DEST_RS<='" & tab(5).ToString.Replace("'", "''") & "'"

                    If tab(2) <> "" Then strSQL &= " AND BANQUE.BQE_NOM>='" & tab(2).ToString.Replace("'", "''") & "'"
                    If tab(3) <> "" Then strSQL &= " AND BANQUE.BQE_NOM<='" & tab(3).ToString.Replace("'", "''") & "'"
                End If

                ' ORDER BY is appended only after every optional WHERE clause, so it must stay
                ' last.
                strSQL &= " ORDER BY Destinataire.DEST_RS, DOMICILIATION_Destinataire.DOD_AGENCE, REPERE_Destinataire.DEST_REPERE ;"

                Dim objTableDestinataire As DataTable
                Dim objRow As DataRow

                objTableDestinataire = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)


                If Not objTableDestinataire.Columns.Contains("DOD_IBAN2") Then
                    objTableDestinataire.Columns.Add(New DataColumn("DOD_IBAN2"))
                End If

                ' Same IBAN formatting rule as in the detail branch. Here only DOD_IBAN2 is added,
                ' because this branch does not look up country names.
                For Each objRow In objTableDestinataire.Rows

                    If Not objRow.Item("DOD_IBAN") Is System.DBNull.Value AndAlso Not objRow.Item("DOD_TYPE") Is System.DBNull.Value AndAlso Not objRow.Item("BQE_CODEPAYS") Is System.DBNull.Value AndAlso objRow.Item("DOD_IBAN").ToString <> "" AndAlso objRow.Item("DOD_TYPE").ToString <> "" Then
                        objRow.Item("DOD_IBAN2") = GeneralFormaterIbanBban(objRow.Item("DOD_IBAN"), CInt(objRow.Item("DOD_TYPE")), objRow.Item("BQE_CODEPAYS"))
                    End If
                Next

                ' Runs ahead of the Select Case that reads strChampTri and SensTriDevExpress, and
                ' ahead of the report constructor that takes strTri.
                RecupererTriFrame2()

                Dim tableauChampTri(1) As String
                Dim tableauSensTri(1) As DevExpress.XtraReports.UI.XRColumnSortOrder

                ' Builds a two-level sort: the chosen field in SensTriDevExpress order, then an
                ' ascending tiebreak. For example, BQE_NOM sorts by bank name, then DEST_CODE. Any
                ' other value, such as DEST_MONTANT, is replaced in the module-level strChampTri
                ' by DEST_CODE, with DEST_RS as the tiebreak.
                Select Case strChampTri
                    Case "DEST_RS", "BQE_NOM", "DEST_CODEPAYS"
                        tableauChampTri(0) = strChampTri
                        tableauChampTri(1) = "DEST_CODE"
                        tableauSensTri(0) = SensTriDevExpress
                        tableauSensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    Case Else
                        strChampTri = "DEST_CODE"

                        tableauChampTri(0) = strChampTri
                        tableauChampTri(1) = "DEST_RS"

                        tableauSensTri(0) = SensTriDevExpress
                        tableauSensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                End Select

                ' The three RecupererSelection range pairs and the repère pass the active filters
                ' to the report. strREPERE stays empty unless the repère filter was applied.
                Rapport = New SuiteEntreprise.XR_SDD_DestinatairesListe(objTableDestinataire, _
                                           TurboDLL.General.gstrSocieteSelectionne, _
                                           strTri, _
                                           Recherche.RecherchePanelRecherchePresent, _
                                           RecupererSelection(tab(2), tab(3).ToString), _
                                           RecupererSelection(tab(4), tab(5).ToString), _
                                           RecupererSelection(tab(6), tab(7).ToString), _
                                           RecupererSelection(strREPERE), _
                                           tableauChampTri, tableauSensTri)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            End If
            ' FIN DU TRAITEMENT SUR LA LISTE DES DESTINATAIRES 


        Else

            ' A special report name bypasses both recipient branches. A value that matches no Case
            ' leaves Rapport unchanged.
            Select Case strEtatSpecial

                '''' IMPRESSION DE SDD ARRIVANT A EXECUTION ET PASSEES ''''

                Case "SDDAExecution"
                    CreerReportDocumentSDD_B2B_ARRIVANT_A_EXECUTION()

                Case "SDDAutoEcheance"
                    CreerReportDocumentSDD_B2B_AUTO_ARRIVANT_A_EXECUTION()

                Case "HistoriqueClient"
                    ' Sums MONTANT across every row of objTableDonnees, so each value must convert
                    ' to Double for CDbl.
                    Dim dblTotal As Double = 0

                    Dim objRowEXECUTE As DataRow
                    For Each objRowEXECUTE In objTableDonnees.Rows
                        dblTotal = dblTotal + CDbl(objRowEXECUTE.Item("MONTANT"))
                    Next

                    ' The client code is read from the first row, so objTableDonnees must contain
                    ' at least one row.
                    Rapport = New SuiteEntreprise.XR_PORT_HistoriqueClient(objTableDonnees, _
                                                          dblTotal, _
                                                          objTableDonnees.Rows(0).Item("CODE_CLIENT"),
                                                          False)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            End Select

        End If

    End Sub
#End Region


End Module
