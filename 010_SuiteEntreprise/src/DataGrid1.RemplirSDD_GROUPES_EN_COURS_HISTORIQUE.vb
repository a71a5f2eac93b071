' Fills three SEPA direct-debit grids: pending debits grouped by recipient, debits in progress,
' and the history of remittances. Each routine follows the same path. It loads rows through
' TurboDLL.BaseDeDonnees, copies them field by field into the DataTable behind the DataView bound
' to the grid, and wraps that in BeginLoadData/EndLoadData with blnGrilleEnCoursDeChargement
' raised. Then it shows or hides the empty panel, refocuses the row whose key matches
' gintIdElementSelectionne, stores the focused key back there and writes a status-bar summary.
' Rows are added to whatever the bound table already holds, because nothing here clears it.
Partial Module DataGrid1

    ''' <summary>
    ''' Builds one grid row per distinct recipient/account pair from the given query, numbering rows
    ''' by position. It attaches mandate details looked up in MANDAT, then counts the rows and
    ''' totals their amounts for the status bar. VB compares a string to Nothing as an empty string,
    ''' so both Nothing and "" skip the query. The source table then stays a new DataTable with no
    ''' columns and no rows.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_GROUPES(Optional ByVal strRequeteSQL As String = Nothing)
        Dim lngNumeroPrelevement As Integer
        Dim rowNewRow, rowRowLoop As DataRow
        Dim strRaisonSociale As String
        Dim tablMandat As System.Data.DataTable
        Dim rowMandat() As DataRow

        ' Variable pour le nb et le montant total des virements
        Dim TableauResultat(1) As Double
        TableauResultat(0) = 0
        TableauResultat(1) = 0

        Dim tablTemp As New DataTable
        Dim intIndexLigne As Integer
        Dim tablSansDoublons As DataTable
        Dim blnSelect As Boolean = False
        Dim strMessage As String

        Dim listeBDREF As List(Of String)

        ' Every row gets this same fixed text as SOC_NOM, whatever its SOC_CODE.
        strRaisonSociale = "Societe"

        If strRequeteSQL <> Nothing Then
            tablTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)
        End If

        '-> Supprimer les doublons 
        '--------------------------------------------------------------
        lngNumeroPrelevement = 0

        ' Copy followed by Clear keeps the column schema and drops the rows, so ImportRow below
        ' can add source rows with a matching structure.
        tablSansDoublons = tablTemp.Copy
        tablSansDoublons.Clear()

        listeBDREF = New List(Of String)
        For Each rowRowLoop In tablTemp.Rows
            ' The key joins DEST_CODE and DOD_CODE with a pipe, and only the first row seen for
            ' each key is kept. For example, rows (A,1), (A,1), (A,2) leave (A,1) and (A,2).
            If Not listeBDREF.Contains(rowRowLoop("DEST_CODE").ToString & "|" & rowRowLoop("DOD_CODE").ToString) Then
                tablSansDoublons.ImportRow(rowRowLoop)
                listeBDREF.Add(rowRowLoop("DEST_CODE").ToString & "|" & rowRowLoop("DOD_CODE").ToString)
            End If
        Next

        ' From here on tablTemp is the deduplicated table. It is what
        ' DatagridRestaurerMontantsGroupes receives and what the loop below reads.
        tablTemp = tablSansDoublons.Copy
        '-> Restaurer les montant par groupes (par destinataire)
        '--------------------------------------------------------------

        DatagridRestaurerMontantsGroupes(tablTemp)

        '-> Récupérer les mandats pour afficher les info lié au mandat dans le datagrid
        '--------------------------------------------------------------

        tablMandat = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT ID_MANDAT, DOD_CODE, MANDAT_REF, ETAT_MANDAT, MANDAT_ICS, MIGRATION, MIGRATION_EFFECTUEE, MANDAT_DATE_SIGN FROM MANDAT", TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, False)

        If tablTemp IsNot Nothing Then
            ' BeginLoadData suspends notifications, index upkeep and constraint checks on the
            ' bound table while the rows are added. EndLoadData after the loop turns them back on.
            DirectCast(gcFrame2SDDGroupes.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            For Each rowRowLoop In tablTemp.Rows
                rowNewRow = DirectCast(gcFrame2SDDGroupes.DataSource, DataView).Table.NewRow

                TableauResultat(0) = TableauResultat(0) + 1
                ' DD_NUM is a running position (0, 1, 2, …) in loop order, not a database key. The
                ' third row gets 2, so the selection restored at 118 is matched by position in
                ' this list.
                rowNewRow("DD_NUM") = lngNumeroPrelevement
                rowNewRow("IMAGE") = 0
                rowNewRow("SOC_NOM") = strRaisonSociale
                rowNewRow("DEST_CODE") = rowRowLoop("DEST_CODE")
                rowNewRow("DD_RS") = rowRowLoop("DEST_RS")
                rowNewRow("DD_MONTANT") = rowRowLoop("DEST_MONTANT")
                rowNewRow("DD_REPERE") = rowRowLoop("DEST_REPERE")
                rowNewRow("DD_AGENCE") = rowRowLoop("DOD_AGENCE")
                ' DD_IBAN_FORMAT holds a display form built by General.GeneralFormaterIbanBban,
                ' while DD_IBAN keeps the raw value.
                rowNewRow("DD_IBAN_FORMAT") = General.GeneralFormaterIbanBban(rowRowLoop("DOD_IBAN"), 1, "FR")
                rowNewRow("DD_IBAN") = rowRowLoop("DOD_IBAN")
                rowNewRow("ID_DEST") = rowRowLoop("ID_DEST")
                rowNewRow("DD_AD1") = rowRowLoop("DEST_AD1")
                rowNewRow("DD_AD2") = rowRowLoop("DEST_AD2")
                rowNewRow("SOC_CODE") = rowRowLoop("SOC_CODE")
                rowNewRow("DOD_CODE") = rowRowLoop("DOD_CODE")
                rowNewRow("DD_DEST_MAIL") = rowRowLoop("DEST_MAIL")
                rowNewRow("DD_DEST_REF") = rowRowLoop("DEST_REF")
                rowNewRow("DD_REF_ID") = rowRowLoop("DEST_REF_ID")
                rowNewRow("DD_BQE_NOM") = rowRowLoop("BQE_NOM")
                rowNewRow("DD_DEST_CODEPAYS") = rowRowLoop("DEST_CODEPAYS")
                rowNewRow("DD_RI") = rowRowLoop("DEST_RI")
                rowNewRow("DD_BQE_BIC") = rowRowLoop("BQE_BIC")
                rowNewRow("DD_BQE_CODEPAYS") = rowRowLoop("BQE_CODEPAYS")
                rowNewRow("ID_BANQUE") = rowRowLoop("ID_BANQUE")
                rowNewRow("DD_ECO") = rowRowLoop("DEST_ECO")
                ' DD_CODEPAYS_BDF receives the same DEST_CODEPAYS value as DD_DEST_CODEPAYS.
                rowNewRow("DD_CODEPAYS_BDF") = rowRowLoop("DEST_CODEPAYS")
                rowNewRow("DD_DEST_TYPE_JURIDIQUE") = rowRowLoop("DEST_TYPE_JURIDIQUE")

                ' Reset so the previous row's mandate match never carries over to this row.
                rowMandat = Nothing

                ' Mandate lookup runs in two stages. It first looks by ID_MANDAT when the row has
                ' one. If that is empty or matches nothing, it falls back to DOD_CODE plus
                ' MANDAT_ICS.
                If Not TurboDLL.General.IsEmpty(rowRowLoop("ID_MANDAT")) Then
                    rowMandat = tablMandat.Select("ID_MANDAT = " & rowRowLoop("ID_MANDAT").ToString)
                End If

                If rowMandat Is Nothing OrElse rowMandat.Length = 0 Then
                    rowMandat = tablMandat.Select("DOD_CODE = " & rowRowLoop("DOD_CODE").ToString & " AND MANDAT_ICS = '" & rowRowLoop("MANDAT_ICS").ToString & "'")
                End If


                ' Only the first matching mandate is used. With no match, the mandate columns keep
                ' the new row's defaults.
                If rowMandat.Length > 0 Then
                    rowNewRow("DD_MANDAT_REF") = rowMandat(0)("MANDAT_REF")
                    rowNewRow("DD_ETAT_MANDAT") = rowMandat(0)("ETAT_MANDAT")
                    rowNewRow("DD_MANDAT_DATE_SIGN") = rowMandat(0)("MANDAT_DATE_SIGN")
                    rowNewRow("DD_MIGRATION") = rowMandat(0)("MIGRATION")
                    rowNewRow("DD_MIGRATION_EFFECTUEE") = rowMandat(0)("MIGRATION_EFFECTUEE")
                    rowNewRow("MANDAT_ICS") = rowMandat(0)("MANDAT_ICS")
                End If


                ' CDbl throws on DBNull, so every source row needs a DEST_MONTANT value for the
                ' total to be computed.
                TableauResultat(1) = TableauResultat(1) + CDbl(rowRowLoop("DEST_MONTANT"))

                lngNumeroPrelevement = lngNumeroPrelevement + 1

                DirectCast(gcFrame2SDDGroupes.DataSource, DataView).Table.Rows.Add(rowNewRow)

                ' Rows.IndexOf gives the row's index in the data source. GetRowHandle later maps
                ' it to the grid's own row handle, which can differ once the view is sorted or
                ' filtered.
                If CInt(rowNewRow("DD_NUM")) = gintIdElementSelectionne Then
                    intIndexLigne = DirectCast(gcFrame2SDDGroupes.DataSource, DataView).Table.Rows.IndexOf(rowNewRow)
                    blnSelect = True
                End If

            Next

            DirectCast(gcFrame2SDDGroupes.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If


        ' The count covers the whole bound table, including rows it held before this call.
        If DirectCast(gcFrame2SDDGroupes.DataSource, DataView).Table.Rows.Count = 0 Then

            DataGridAfficherPanelAucunElements(True, gcFrame2SDDGroupes, "Aucun élément sélectionné.")
            ' -1 marks "no selection". The next refresh reads it and focuses the first visible
            ' row.
            gintIdElementSelectionne = -1
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)

            Exit Sub
        End If

        DataGridAfficherPanelAucunElements(False, gcFrame2SDDGroupes, "Aucun élément sélectionné.")

        ' With no stored key, the first visible row is focused. If the stored key was reloaded,
        ' that row is focused and selected again. Otherwise the grid keeps whatever focus it
        ' already has.
        If gintIdElementSelectionne = -1 Then

            DataGridSelectionnerPremiereLigneVisible(gvFrame2SDDGroupes)

        ElseIf blnSelect Then
            gvFrame2SDDGroupes.FocusedRowHandle = gvFrame2SDDGroupes.GetRowHandle(intIndexLigne)
            gvFrame2SDDGroupes.SelectRow(gvFrame2SDDGroupes.GetRowHandle(intIndexLigne))
        End If

        ' Saving the focused row's DD_NUM lets the next refresh bring back the same position.
        gintIdElementSelectionne = CInt(gvFrame2SDDGroupes.GetFocusedRowCellValue("DD_NUM"))

        ' The summary gives the row count and the summed amount, with two decimals as the second
        ' argument to FormaterMontant. For example, rows of 10, 20.5 and 5 give a count of 3 and a
        ' total of 35.5.
        strMessage = (TableauResultat(0) & " " & TurboDLL.General.Traduire("prélèvement(s) SEPA en attente pour un montant total de") & " " & TurboDLL.General.FormaterMontant(TableauResultat(1), 2) & " EUR. ")
        If gblnAfficherEquivalent Then
            ' The franc equivalent is the euro total multiplied by ValeurEuro, shown only when
            ' gblnAfficherEquivalent is set.
            strMessage = strMessage & TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(TableauResultat(1) * ValeurEuro, 2) & " FRF."
        End If
        StatusBar.StatusBarChangerTexte(strMessage, System.Drawing.Brushes.Black)

    End Sub

    ''' <summary>
    ''' Fills the in-progress grid from the shared DataTableGrid. Unlike the grouped grid, DD_NUM
    ''' here is copied from the query result, so selection is restored by database key.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_EN_COURS(Optional ByVal strRequeteSQL As String = Nothing)
        Dim rowNewRow, rowRowLoop As DataRow
        Dim TableauResultat(1) As Double
        Dim intIndexLigne As Integer
        Dim blnSelect As Boolean = False
        Dim strMessage As String

        ' Variable pour le nb et le montant total des virements
        TableauResultat(0) = 0
        TableauResultat(1) = 0


        ' A query replaces DataTableGrid with its result. Without one, the existing DataTableGrid
        ' is emptied but keeps its columns, so the loop adds nothing.
        If strRequeteSQL <> Nothing Then
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)
        Else
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If

        If DataTableGrid IsNot Nothing Then
            DirectCast(gcFrame2SDDEncours.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            For Each rowRowLoop In DataTableGrid.Rows

                rowNewRow = DirectCast(gcFrame2SDDEncours.DataSource, DataView).Table.NewRow

                TableauResultat(0) = TableauResultat(0) + 1

                rowNewRow("DD_NUM") = rowRowLoop("DD_NUM")
                rowNewRow("DD_EXECUTION") = rowRowLoop("DD_EXECUTION")
                rowNewRow("DD_MONTANT") = rowRowLoop("DD_MONTANT")
                ' The running total is taken from DD_MONTANT, which therefore must not be DBNull.
                TableauResultat(1) = TableauResultat(1) + CDbl(rowRowLoop("DD_MONTANT"))
                rowNewRow("DD_REPERE") = rowRowLoop("DD_REPERE")
                rowNewRow("DEST_CODE") = rowRowLoop("DEST_CODE")
                rowNewRow("DD_RS") = rowRowLoop("DD_RS")
                rowNewRow("DD_REF_ID") = rowRowLoop("DD_REF_ID")

                DirectCast(gcFrame2SDDEncours.DataSource, DataView).Table.Rows.Add(rowNewRow)

                If CInt(rowNewRow("DD_NUM")) = gintIdElementSelectionne Then
                    intIndexLigne = DirectCast(gcFrame2SDDEncours.DataSource, DataView).Table.Rows.IndexOf(rowNewRow)
                    blnSelect = True
                End If
            Next

            DirectCast(gcFrame2SDDEncours.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If


        If DirectCast(gcFrame2SDDEncours.DataSource, DataView).Table.Rows.Count = 0 Then

            DataGridAfficherPanelAucunElements(True, gcFrame2SDDEncours, "Aucun élément sélectionné.")
            gintIdElementSelectionne = -1
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)

            Exit Sub
        End If

        DataGridAfficherPanelAucunElements(False, gcFrame2SDDEncours, "Aucun élément sélectionné.")

        If gintIdElementSelectionne = -1 Then

            DataGridSelectionnerPremiereLigneVisible(gvFrame2SDDEncours)

        ElseIf blnSelect Then
            gvFrame2SDDEncours.FocusedRowHandle = gvFrame2SDDEncours.GetRowHandle(intIndexLigne)
            gvFrame2SDDEncours.SelectRow(gvFrame2SDDEncours.GetRowHandle(intIndexLigne))
        End If

        gintIdElementSelectionne = CInt(gvFrame2SDDEncours.GetFocusedRowCellValue("DD_NUM"))

        strMessage = (TableauResultat(0) & " " & TurboDLL.General.Traduire("prélèvement(s) SEPA en attente pour un montant total de") & " " & TurboDLL.General.FormaterMontant(TableauResultat(1), 2) & " EUR. ")
        If gblnAfficherEquivalent Then
            strMessage = strMessage & TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(TableauResultat(1) * ValeurEuro, 2) & " FRF."
        End If
        StatusBar.StatusBarChangerTexte(strMessage, System.Drawing.Brushes.Black)


        ' The detail pane is refreshed only after a row has been focused. The empty-grid path
        ' above exits before reaching this call.
        Details.DetailMAJDetail()


    End Sub

    ''' <summary>
    ''' Fills the history grid with one line per remittance. Each line is enriched with the company
    ''' bank domiciliation name and IBAN found through its DOS_CODE, and selection is keyed on
    ''' REDD_NUM.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_HISTORIQUE(Optional ByVal strRequeteSQL As String = Nothing)
        Dim rowRowLoop As DataRow = Nothing
        Dim rowNewRow As DataRow
        Dim blnErreur As Boolean = False
        Dim tablDomiciliationSOC As System.Data.DataTable
        Dim viewDomiciliationSOC As System.Data.DataView
        Dim intIndexLigneDOS As Integer
        Dim strRequeteSQL1 As String
        Dim intIndexLigne As Integer
        Dim blnSelect As Boolean = False

        strRequeteSQL1 = ""
        If strRequeteSQL = Nothing Then

            ' Default query, in Access-style SQL using FIRST: debits are joined to their
            ' remittance and grouped by REDD_NUM for the selected company, and the lines are
            ' ordered by creation. For example, a remittance with debits of 100, 50 and 25 yields
            ' DD_MONTANT 175 and NB_SDD 3.
            strRequeteSQL1 = "SELECT FIRST(REMISE_DD.REDD_NUM) AS REDD_NUM, FIRST(REMISE_DD.REDD_CREATION) AS REDD_CREATION, FIRST(REMISE_DD.REDD_DATE) AS REDD_DATE, " _
                            & "Sum(DEBIT_DIRECT.DD_MONTANT) AS DD_MONTANT, COUNT(REMISE_DD.REDD_NUM) AS NB_SDD, FIRST(REMISE_DD.REDD_REF_ID) AS REDD_REF_ID, " _
                            & "FIRST(REMISE_DD.DOS_CODE) AS DOS_CODE, FIRST(REMISE_DD.REDD_BANQUE) AS REDD_BANQUE FROM REMISE_DD, DEBIT_DIRECT WHERE DEBIT_DIRECT.REDD_NUM=REMISE_DD.REDD_NUM " _
                            & "AND REMISE_DD.REDD_NUM IS NOT NULL AND DEBIT_DIRECT.SOC_CODE=" & CStr(gintSocieteSelectionne) & " GROUP BY DEBIT_DIRECT.REDD_NUM ORDER BY FIRST(REMISE_DD.REDD_CREATION);"

        End If

        If strRequeteSQL = Nothing Then
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL1, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)

        Else
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)
        End If

        tablDomiciliationSOC = New System.Data.DataTable
        ' The company's domiciliations are read from the Société module database rather than the
        ' direct-debit one.
        strRequeteSQL1 = "SELECT DOMICILIATION_SOCIETE.DOS_INTITULE AS DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_IBAN AS DOS_IBAN, DOMICILIATION_SOCIETE.DOS_CODE FROM " _
                         & "DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.SOC_CODE= " & CStr(gintSocieteSelectionne) & ";"



        tablDomiciliationSOC = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL1, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD)
        viewDomiciliationSOC = New System.Data.DataView(tablDomiciliationSOC)
        ' DataView.Find searches on the Sort column, so DOS_CODE must be set as the sort key
        ' before Find is called at 293.
        viewDomiciliationSOC.Sort = "DOS_CODE"

        If DataTableGrid IsNot Nothing Then

            For Each rowRowLoop In DataTableGrid.Rows


                DirectCast(gcFrame2SDDHistorique.DataSource, DataView).Table.BeginLoadData()
                blnGrilleEnCoursDeChargement = True

                ' If the domiciliation table could not be loaded, every remittance is skipped and
                ' the grid ends up empty.
                If tablDomiciliationSOC Is Nothing Then Continue For

                intIndexLigneDOS = viewDomiciliationSOC.Find(rowRowLoop("DOS_CODE"))

                ' Find returns -1 when no domiciliation has this DOS_CODE. Such remittances are
                ' left out of the grid entirely.
                If intIndexLigneDOS = -1 Then Continue For

                rowNewRow = DirectCast(gcFrame2SDDHistorique.DataSource, DataView).Table.NewRow
                rowNewRow("REDD_NUM") = rowRowLoop("REDD_NUM")
                rowNewRow("REDD_CREATION") = rowRowLoop("REDD_CREATION")
                rowNewRow("REDD_DATE") = rowRowLoop("REDD_DATE")
                ' The summed amount is converted with TransformeCDec and rounded to two decimals
                ' before display.
                rowNewRow("DD_MONTANT") = Math.Round(TurboDLL.General.TransformeCDec(rowRowLoop("DD_MONTANT")), 2)
                rowNewRow("NB_SDD") = rowRowLoop("NB_SDD")
                rowNewRow("REDD_BANQUE") = rowRowLoop("REDD_BANQUE")

                If tablDomiciliationSOC.Rows.Count > 0 Then
                    rowNewRow("DOS_INTITULE") = viewDomiciliationSOC(intIndexLigneDOS)("DOS_INTITULE")
                    rowNewRow("DD_IBAN") = viewDomiciliationSOC(intIndexLigneDOS)("DOS_IBAN")
                Else
                    rowNewRow("DOS_INTITULE") = ""
                    rowNewRow("DD_IBAN") = ""
                End If

                rowNewRow("REDD_REF_ID") = rowRowLoop("REDD_REF_ID")

                DirectCast(gcFrame2SDDHistorique.DataSource, DataView).Table.Rows.Add(rowNewRow)


                ' Here REDD_NUM is the selection key, matched against the id saved by the previous
                ' refresh.
                If CInt(rowNewRow("REDD_NUM")) = gintIdElementSelectionne Then
                    intIndexLigne = DirectCast(gcFrame2SDDHistorique.DataSource, DataView).Table.Rows.IndexOf(rowNewRow)
                    blnSelect = True
                End If

            Next

            DirectCast(gcFrame2SDDHistorique.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        If DirectCast(gcFrame2SDDHistorique.DataSource, DataView).Table.Rows.Count = 0 Then

            DataGridAfficherPanelAucunElements(True, gcFrame2SDDHistorique, "Aucun élément sélectionné.")
            gintIdElementSelectionne = -1
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)

            Exit Sub
        End If

        DataGridAfficherPanelAucunElements(False, gcFrame2SDDHistorique, "Aucun élément sélectionné.")

        If blnErreur Then
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
            Exit Sub
        End If

        If gintIdElementSelectionne = -1 Then

            DataGridSelectionnerPremiereLigneVisible(gvFrame2SDDHistorique)

        ElseIf blnSelect Then
            gvFrame2SDDHistorique.FocusedRowHandle = gvFrame2SDDHistorique.GetRowHandle(intIndexLigne)
            gvFrame2SDDHistorique.SelectRow(gvFrame2SDDHistorique.GetRowHandle(intIndexLigne))
        End If

        ' The focused remittance number is stored so the next refresh can refocus it.
        gintIdElementSelectionne = CInt(gvFrame2SDDHistorique.GetFocusedRowCellValue("REDD_NUM"))

        ' RowCount counts the rows the view displays, which can be fewer than the table holds when
        ' a grid filter is active.
        StatusBar.StatusBarChangerTexte(gvFrame2SDDHistorique.RowCount.ToString & " " & TurboDLL.General.Traduire("remise(s) historisée(s)."), Brushes.Black)

        Details.DetailMAJDetail()

    End Sub

End Module
