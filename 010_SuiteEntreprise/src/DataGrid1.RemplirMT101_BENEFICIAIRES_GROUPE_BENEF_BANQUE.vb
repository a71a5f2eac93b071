' Three routines each load rows from the MT101 database with a query and copy them one by one into
' the table behind a DevExpress grid. The query is either a default one or one passed by the
' caller. Each routine then restores the focused row, updates the status bar and refreshes the
' detail pane. They share module-level state: DataTableGrid receives the raw query result,
' blnGrilleEnCoursDeChargement is raised while rows are added, and gintIdElementSelectionne brings
' in the identifier to reselect and takes back the focused one. On an empty grid each routine
' shows the empty panel, resets the selection to -1 and returns before the detail refresh.
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule
Imports DevExpress.XtraGrid.Columns
Imports TurboDLL

Partial Module DataGrid1

    ' Déclaration des controles en globale

    Sub DatagridRemplirRafraichirDatagridMT101_BENEFICIAIRES(Optional ByVal strRequeteSQL As String = Nothing)

        ' Fills the beneficiary grid with one row per beneficiary of the selected company, showing
        ' bank, agency and formatted IBAN, or "multiples" placeholders when the beneficiary has
        ' more than one domiciliation.
        Dim dtrCourante As DataRow = Nothing
        Dim intElementsListe As Integer = 0
        Dim dtrNouvelleLigne As DataRow

        Dim ligneCourante As Integer = 0

        ' Default query, built only when the caller passes none. It groups on ID_BENEF and takes
        ' First() of every other column, so a beneficiary with several domiciliations yields a
        ' single row drawn from one of them.
        Dim strRequeteSQLCrypte As String = ""
        Dim strRequeteSQLNbComptes As String = ""

        Dim dtbNbCptBENEFICIAIRES As New DataTable
        Dim dtvRecupBENEFICIAIRES_NB_COMPTES As DataView = Nothing
        ' -1 is what DataView.Find returns when no key matches.
        Dim intLigneTrouvee As Integer = -1

        ' Defaults to 1 so that a beneficiary missing from the count query is shown as a
        ' single-account line.
        Dim intNbCompte As Integer = 1
        ' Position of the row to reselect in the grid's data table; it is turned into a row handle
        ' once loading is done.
        Dim intRowHandleRecherche As Integer = 0
        Dim bTrouve As Boolean = False


        '--------------------------------------------------------------------------

        ' ------------------------------------------------------------
        ' Selon la sélection de la treeliste

        If strRequeteSQL = Nothing Then
            ' Rajout le 28/01/2011 : (+ optimisation du chargement)

            strRequeteSQLCrypte = "SELECT Beneficiaire.ID_BENEF AS ID_BENEF, " & _
                            "First(Beneficiaire.ID_BENEF) AS Images, " & _
                            "FIRST(Beneficiaire.BENEF_CODE) AS BENEF_CODE, " & _
                            "First(Beneficiaire.BENEF_RS) AS BENEF_RS, " & _
                            "First(DOMICILIATION_Beneficiaire.DOB_AGENCE) AS DOB_AGENCE, " & _
                            "First(DOMICILIATION_Beneficiaire.DOB_IBAN) AS DOB_IBAN, " & _
                            "First(Beneficiaire.BENEF_CODEPAYS) AS BENEF_CODEPAYS, " & _
                            "First(Banque.BQE_NOM) AS BQE_NOM, First(DOMICILIATION_Beneficiaire.DOB_TYPE) AS DOB_TYPE " & _
                            "FROM (Beneficiaire INNER JOIN SOCIETE_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF=SOCIETE_BENEFICIAIRE.ID_BENEF) LEFT JOIN (DOMICILIATION_BENEFICIAIRE LEFT JOIN Banque ON DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE) ON Beneficiaire.ID_BENEF=DOMICILIATION_Beneficiaire.ID_BENEF " & _
                            "WHERE SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " " & _
                            "GROUP BY Beneficiaire.ID_BENEF" & _
                            ";"

        End If

        ' ------------------------------------------------------------
        If strRequeteSQL = Nothing Then
            ' Remplissage du DATAGRID
            DataTableGrid = RecupererDonneesBase(strRequeteSQLCrypte, ModuleMT101.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            ' A caller-supplied query must return the same column names as the default one
            ' (ID_BENEF, BENEF_CODE, BQE_NOM, DOB_AGENCE, DOB_IBAN, DOB_TYPE, BENEF_CODEPAYS),
            ' because the loop below reads them by name.
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleMT101.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If
        ' ------------------------------------------------------------

        ' ------------------------------------------------------------
        ' On liste le nombre de comptes pour chaque bénéficiaires, afin de pouvoir afficher (multiples) dans le cas de plusieurs comptes domicilé sur le même bénéficiaire. Manifestement la notion de banque principale n'est pas là pour durer.
        strRequeteSQLNbComptes = "SELECT Beneficiaire.ID_BENEF As ID_BENEF, Count(DOMICILIATION_Beneficiaire.DOB_CODE) As NBCOMPTES " & _
                              "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_Beneficiaire " & _
                              "WHERE DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF " & _
                              "AND SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF " & _
                              "AND SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " " & _
                              "GROUP BY Beneficiaire.ID_BENEF;"
        ' Remplissage du DATAGRID
        dtbNbCptBENEFICIAIRES = RecupererDonneesBase(strRequeteSQLNbComptes, ModuleMT101.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' The count query joins through WHERE conditions, so a beneficiary with no domiciliation
        ' does not appear in it and the lookup below falls back to 1.
        dtvRecupBENEFICIAIRES_NB_COMPTES = New DataView(dtbNbCptBENEFICIAIRES)
        ' Find searches on the sort key, so Sort must be set to ID_BENEF before any Find call.
        dtvRecupBENEFICIAIRES_NB_COMPTES.Sort = "ID_BENEF"

        '-------------------------------------------------------------

        If Not DataTableGrid Is Nothing Then

            ' Rows are added between BeginLoadData and EndLoadData on the table bound to the grid,
            ' which suspends notifications and index upkeep until the loop ends. The loading flag
            ' is raised for the same span.
            TryCast(gcFrame2MT101Beneficiaires.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            ' Each source row produces exactly one new row in the bound table, whatever its number
            ' of accounts.
            For Each dtrCourante In DataTableGrid.Rows

                ' On test le nombre de comptes pour le bénéficiaires
                dtrNouvelleLigne = TryCast(gcFrame2MT101Beneficiaires.DataSource, DataView).Table.NewRow()
                intLigneTrouvee = dtvRecupBENEFICIAIRES_NB_COMPTES.Find(dtrCourante("ID_BENEF"))

                If intLigneTrouvee <> -1 Then
                    ' Example: a beneficiary with 3 domiciliation codes gives NBCOMPTES 3, so the
                    ' else branch shows it with image "1" and "-- Multiples (3 comptes) --" as its
                    ' agency.
                    intNbCompte = dtvRecupBENEFICIAIRES_NB_COMPTES.Item(intLigneTrouvee).Item("NBCOMPTES")
                Else
                    intNbCompte = 1
                End If

                ' on refait la manip si le bénéficiaires à plus d'un compte on affiche (multiples)
                If intNbCompte <= 1 Then
                    dtrNouvelleLigne("ID_BENEF") = dtrCourante("ID_BENEF")
                    dtrNouvelleLigne("IMAGE") = "0"
                    dtrNouvelleLigne("BENEF_CODE") = dtrCourante("BENEF_CODE")
                    dtrNouvelleLigne("BENEF_RS") = dtrCourante("BENEF_RS")
                    dtrNouvelleLigne("BENEF_CODEPAYS") = dtrCourante("BENEF_CODEPAYS")

                    ' A bank or agency left null by the outer joins becomes an empty string, so
                    ' the grid shows a blank cell.
                    If dtrCourante("BQE_NOM") IsNot DBNull.Value Then
                        dtrNouvelleLigne("BQE_NOM") = dtrCourante("BQE_NOM")
                    Else
                        dtrNouvelleLigne("BQE_NOM") = ""
                    End If

                    If dtrCourante("DOB_AGENCE") IsNot DBNull.Value Then
                        dtrNouvelleLigne("DOB_AGENCE") = dtrCourante("DOB_AGENCE")
                    Else
                        dtrNouvelleLigne("DOB_AGENCE") = ""
                    End If

                    ' AndAlso stops at the first failed test, so the string comparisons never run
                    ' on DBNull. The IBAN/BBAN is formatted only when the number, its type and the
                    ' beneficiary country are all present and non-empty.
                    If dtrCourante("DOB_IBAN") IsNot DBNull.Value AndAlso dtrCourante("DOB_IBAN") <> "" AndAlso dtrCourante("DOB_TYPE") IsNot DBNull.Value AndAlso dtrCourante("DOB_TYPE") <> "" AndAlso dtrCourante("BENEF_CODEPAYS") IsNot DBNull.Value AndAlso dtrCourante("BENEF_CODEPAYS") <> "" Then
                        dtrNouvelleLigne("DOB_IBAN") = GeneralFormaterIbanBban(dtrCourante("DOB_IBAN"), dtrCourante("DOB_TYPE"), dtrCourante("BENEF_CODEPAYS"))
                    Else
                        dtrNouvelleLigne("DOB_IBAN") = ""
                    End If
                Else
                    dtrNouvelleLigne("ID_BENEF") = dtrCourante("ID_BENEF")
                    dtrNouvelleLigne("IMAGE") = "1"
                    dtrNouvelleLigne("BENEF_CODE") = dtrCourante("BENEF_CODE")
                    dtrNouvelleLigne("BENEF_RS") = dtrCourante("BENEF_RS")
                    dtrNouvelleLigne("BENEF_CODEPAYS") = dtrCourante("BENEF_CODEPAYS")
                    ' Bank, agency and IBAN are replaced by placeholders because the grouped query
                    ' kept only one of the several accounts.
                    dtrNouvelleLigne("BQE_NOM") = "-- Multiples --"
                    dtrNouvelleLigne("DOB_AGENCE") = "-- Multiples (" & intNbCompte & " comptes) --"
                    dtrNouvelleLigne("DOB_IBAN") = "-- Multiples --"
                End If


                TryCast(gcFrame2MT101Beneficiaires.DataSource, DataView).Table.Rows.Add(dtrNouvelleLigne)

                ' Récupération de l'index de la ligne à sélectionner
                If CInt(dtrNouvelleLigne("ID_BENEF")) = gintIdElementSelectionne Then
                    ' IndexOf gives the row's position in the data table. If the same identifier
                    ' appears more than once, the last match wins.
                    intRowHandleRecherche = TryCast(gcFrame2MT101Beneficiaires.DataSource, DataView).Table.Rows.IndexOf(dtrNouvelleLigne)
                    bTrouve = True
                End If

                ' Counts only the rows added by this call; this count feeds the status bar total.
                intElementsListe += 1
            Next
            TryCast(gcFrame2MT101Beneficiaires.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' Empty grid: show the empty panel and reset the selected identifier so the next load
        ' picks the first visible row. It then reports in red and returns without refreshing the
        ' detail.
        If TryCast(gcFrame2MT101Beneficiaires.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2MT101Beneficiaires, "Aucun élément sélectionné.", True)
            ' 24/03/09 XXX Ajout pour forcer la résélection si première sélection plantée & supprimée.
            gintIdElementSelectionne = -1

            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            ' Et on enlève le message
            DataGridAfficherPanelAucunElements(False, gcFrame2MT101Beneficiaires, "Aucun élément sélectionné.", True)
        End If

        If gintIdElementSelectionne = -1 Then
            ' Ce code rajoute le fait de toujours avoir quelque chose de sélectionné 
            ' TopRowIndex is turned into a row handle, so the first visible row is focused when
            ' nothing was selected.
            DataGridSelectionnerPremiereLigneVisible(gvFrame2MT101Beneficiaires)
        Else
            ' Pour la resélection d'un élément en particulier
            If bTrouve Then
                ' GetRowHandle converts the data-table position into the view's row handle, which
                ' can differ once the grid is sorted or filtered. The row is both focused and
                ' selected.
                gvFrame2MT101Beneficiaires.FocusedRowHandle = gvFrame2MT101Beneficiaires.GetRowHandle(intRowHandleRecherche)
                gvFrame2MT101Beneficiaires.SelectRow(gvFrame2MT101Beneficiaires.GetRowHandle(intRowHandleRecherche))
            End If
        End If

        ' ------------------------------------------------------------
        gintIdElementSelectionne = gvFrame2MT101Beneficiaires.GetFocusedRowCellValue("ID_BENEF")
        ' ------------------------------------------------------------

        StatusBar.StatusBarChangerTexte(intElementsListe & " " & TurboDLL.General.Traduire("bénéficiaire(s)") & " " & _
                                        TurboDLL.General.Traduire("disponible(s)") & ".", Brushes.Black, Nothing, False, False)

        ' Called last so that the detail pane reads the identifier just taken from the focused
        ' row.
        DetailMAJDetail()

    End Sub

    ''' <summary>
    ''' Fills the grid of a beneficiary group's transfer lines from the caller's query. With no
    ''' query the shared DataTableGrid is emptied instead, so the loop is skipped. The query must
    ''' expose table-qualified columns such as BENEFICIAIRE.ID_BENEF, Banque.ID_BANQUE and
    ''' DOMICILIATION_BENEFICIAIRE.DOB_CODE, plus the BENEF_ amount, currency and decimals columns.
    ''' </summary>
    Sub DatagridRemplirRafraichirDatagridMT101_GROUPE_BENEF(Optional ByVal strRequeteSQL As String = Nothing)

        Dim intElementsListe As Integer = 0
        ' Holds the currency code of the first line, as text.
        Dim intCurrency As String = ""

        Dim dblMontantTotal As Double = 0

        Dim ligneCourante As Integer = 0 ' dataview
        ' Number of decimals used to format the total. It is replaced by the first line's
        ' BENEF_NBDECIMALE and otherwise stays 2.
        Dim intVirAlpha As Integer = 2

        ' Stays True only while every line has the same currency as the first; once False it is
        ' not tested again.
        Dim bolDeviseUnique As Boolean = True
        Dim intNbBenef As Integer = 0
        Dim intRowHandleRecherche As Integer = 0
        Dim bTrouve As Boolean = False


        ' ------------------------------------------------------------

        ' Remplissage du DATAGRID
        If strRequeteSQL <> Nothing Then
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleMT101.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            ' Rajout le 06/02/2010 pour vider la GRID
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If

        ' ------------------------------------------------------------

        If Not DataTableGrid Is Nothing AndAlso DataTableGrid.Rows.Count > 0 Then

            Dim dtrCourante As DataRow = Nothing
            Dim dtrNouvelleLigne As DataRow = Nothing

            Dim dtrCount As DataRow

            TryCast(gvFrame2MT101GroupeDeBenef.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            For Each dtrCourante In DataTableGrid.Rows

                dtrNouvelleLigne = TryCast(gvFrame2MT101GroupeDeBenef.DataSource, DataView).Table.NewRow()
                ' ID_LIGNE takes the beneficiary identifier and is the key used for reselection
                ' and for gintIdElementSelectionne.
                dtrNouvelleLigne("ID_LIGNE") = dtrCourante("BENEFICIAIRE.ID_BENEF")
                dtrNouvelleLigne("BENEF_CODE") = dtrCourante("BENEF_CODE")
                dtrNouvelleLigne("VIR_RS") = dtrCourante("BENEF_RS")
                dtrNouvelleLigne("BENEF_CODEPAYS") = dtrCourante("BENEF_CODEPAYS")
                dtrNouvelleLigne("BQE_NOM") = IIf(dtrCourante("BQE_NOM") IsNot DBNull.Value, dtrCourante("BQE_NOM"), "")
                dtrNouvelleLigne("VIR_MONTANT") = dtrCourante("BENEF_MONTANT")
                dtrNouvelleLigne("VIR_AGENCE") = IIf(dtrCourante("DOB_AGENCE") IsNot DBNull.Value, dtrCourante("DOB_AGENCE"), "")
                ' Same rule as the beneficiary grid: format only when IBAN, type and country are
                ' all present and non-empty.
                If dtrCourante("DOB_IBAN") IsNot DBNull.Value AndAlso dtrCourante("DOB_IBAN") <> "" AndAlso dtrCourante("DOB_TYPE") IsNot DBNull.Value AndAlso dtrCourante("DOB_TYPE") <> "" AndAlso dtrCourante("BENEF_CODEPAYS") IsNot DBNull.Value AndAlso dtrCourante("BENEF_CODEPAYS") <> "" Then
                    dtrNouvelleLigne("DOB_IBAN") = GeneralFormaterIbanBban(dtrCourante("DOB_IBAN"), dtrCourante("DOB_TYPE"), dtrCourante("BENEF_CODEPAYS"))
                Else
                    dtrNouvelleLigne("DOB_IBAN") = ""
                End If
                dtrNouvelleLigne("BENEF_REF_OPE") = dtrCourante("BENEF_REF_OPE")
                dtrNouvelleLigne("ID_BENEF") = dtrCourante("BENEFICIAIRE.ID_BENEF")
                dtrNouvelleLigne("DOB_CODE") = IIf(dtrCourante("DOMICILIATION_BENEFICIAIRE.DOB_CODE") IsNot DBNull.Value, dtrCourante("DOMICILIATION_BENEFICIAIRE.DOB_CODE"), "")
                dtrNouvelleLigne("VIR_REPERE") = dtrCourante("BENEF_REPERE")
                dtrNouvelleLigne("VIR_DEVISE") = dtrCourante("BENEF_DEVISE")
                dtrNouvelleLigne("VIR_NBDECIMALE") = dtrCourante("BENEF_NBDECIMALE")
                If dtrCourante("Banque.ID_BANQUE") IsNot DBNull.Value Then
                    dtrNouvelleLigne("ID_BANQUE") = dtrCourante("Banque.ID_BANQUE")
                Else
                    ' 0 marks a line with no bank.
                    dtrNouvelleLigne("ID_BANQUE") = 0
                End If

                ' Vérification de la devise
                If bolDeviseUnique Then
                    ' The first line sets the reference currency and its decimals, and a later
                    ' line in another currency turns the flag off. Example: EUR, EUR, USD leaves
                    ' bolDeviseUnique False after the third line, so no total is shown.
                    Select Case intCurrency
                        Case ""
                            intCurrency = dtrCourante("BENEF_DEVISE")
                            intVirAlpha = CInt(dtrCourante("BENEF_NBDECIMALE"))
                        Case dtrCourante("BENEF_DEVISE")
                            bolDeviseUnique = True
                        Case Else
                            bolDeviseUnique = False
                    End Select
                End If

                TryCast(gvFrame2MT101GroupeDeBenef.DataSource, DataView).Table.Rows.Add(dtrNouvelleLigne)
                intElementsListe += 1
                ' The sum covers every line, whatever its currency, but it is displayed only when
                ' bolDeviseUnique holds.
                dblMontantTotal = dblMontantTotal + CDbl(dtrCourante("BENEF_MONTANT"))

                ' Récupération de l'index de la ligne à sélectionner
                If CInt(dtrNouvelleLigne("ID_LIGNE")) = gintIdElementSelectionne Then
                    intRowHandleRecherche = TryCast(gvFrame2MT101GroupeDeBenef.DataSource, DataView).Table.Rows.IndexOf(dtrNouvelleLigne)
                    bTrouve = True
                End If

            Next
            TryCast(gvFrame2MT101GroupeDeBenef.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False


            ' Permet de connaitre le nombre de bénéficiaire pour le REF

            ' On récupère le vue souhaitée.
            Dim dtvRecupListeDesBENEFICIAIRES_TEMPO As New DataView(DataTableGrid)
            dtvRecupListeDesBENEFICIAIRES_TEMPO.Sort = "BENEFICIAIRE.ID_BENEF"
            Dim IdBenefAncien As Integer
            intNbBenef = 0
            IdBenefAncien = 0

            For Each dtrCount In dtvRecupListeDesBENEFICIAIRES_TEMPO.Table.Rows
                If IdBenefAncien <> CInt(dtrCount.Item("BENEFICIAIRE.ID_BENEF")) Then
                    intNbBenef += 1
                End If
                IdBenefAncien = CInt(dtrCount.Item("BENEFICIAIRE.ID_BENEF"))
            Next

        End If

        ' Same empty handling as the beneficiary grid; the test is on the bound table, not on
        ' DataTableGrid.
        If TryCast(gvFrame2MT101GroupeDeBenef.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2MT101GroupeDeBenef, "Aucun élément sélectionné.", True)
            ' 24/03/09 XXX Ajout pour forcer la résélection si première sélection plantée & supprimée.
            gintIdElementSelectionne = -1

            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            ' Et on enlève le message
            DataGridAfficherPanelAucunElements(False, gcFrame2MT101GroupeDeBenef, "Aucun élément sélectionné.", True)
        End If

        ' With no identifier to restore, the first visible line is focused so that something is
        ' always selected.
        If gintIdElementSelectionne = -1 Then
            ' Ce code rajoute le fait de toujours avoir quelque chose de sélectionné 

            DataGridSelectionnerPremiereLigneVisible(gvFrame2MT101GroupeDeBenef)
        Else
            ' Pour la resélection d'un élément en particulier
            If bTrouve Then
                ' Converts the data-table position to a row handle before focusing and selecting,
                ' as in the beneficiary grid.
                gvFrame2MT101GroupeDeBenef.FocusedRowHandle = gvFrame2MT101GroupeDeBenef.GetRowHandle(intRowHandleRecherche)
                gvFrame2MT101GroupeDeBenef.SelectRow(gvFrame2MT101GroupeDeBenef.GetRowHandle(intRowHandleRecherche))
            End If
        End If

        ' ------------------------------------------------------------
        gintIdElementSelectionne = gvFrame2MT101GroupeDeBenef.GetFocusedRowCellValue("ID_LIGNE")
        ' ------------------------------------------------------------

        Dim strMessage As String
        ' Example: two lines of 100.5 and 200 in EUR with 2 decimals give the count "2", the
        ' translated text, then 300.5 formatted to 2 decimals followed by EUR.
        strMessage = intElementsListe & " " & TurboDLL.General.Traduire("virement(s) international(aux) sélectionné(s)")
        If bolDeviseUnique Then
            strMessage = strMessage & " " & TurboDLL.General.Traduire("pour un montant total de") & " " & FormaterMontant(CStr(dblMontantTotal), intVirAlpha) & " " & intCurrency
        End If
        strMessage = strMessage & "."

        StatusBar.StatusBarChangerTexte(strMessage, Brushes.Black, Nothing, False, False)

        DetailMAJDetail()

    End Sub

    ''' <summary>
    ''' Fills the bank grid from BANQUE, or from the caller's query, and adds each bank's country
    ''' name, looked up in the PAYS table of the country and currency database.
    ''' </summary>
    Sub DatagridRemplirRafraichirDatagridMT101_BANQUE(Optional ByVal strRequeteSQL As String = Nothing)
        Dim bolAUnElement As Boolean = False

        ' Présentation
        Dim intElementsListe As Integer = 0

        Dim dblMontantTotal() As Double = {0, 0}

        '20/02/2007 : MODIF : rajout du code pays dans la table PAYS

        'Description : Modifications dans la requete permettant de recup les pays et les banques

        '------------------------------------------------------------
        Dim dtvBANQUE_PAYS As DataView
        Dim dtbPAYS As DataTable

        Dim dtrCourante As DataRow
        Dim dtrNouvelleLigne As DataRow

        Dim intSelectedIndicePays As Integer = -1
        Dim intRowHandleRecherche As Integer = 0
        Dim bTrouve As Boolean = False


        '-------------------------------------------------------------

        If strRequeteSQL = Nothing Then
            ' Default: every row of BANQUE.
            strRequeteSQL = "SELECT * FROM BANQUE;"
        End If

        '-------------------------------------------------------------

        ' Remplissage du DATAGRID
        If strRequeteSQL = Nothing Then
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleMT101.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleMT101.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If


        '-------------------------------------------------------------
        ' A voir.

        strRequeteSQL = "SELECT * FROM PAYS;"
        dtbPAYS = RecupererDonneesBase(strRequeteSQL, ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)
        dtvBANQUE_PAYS = New DataView(dtbPAYS)
        ' Sorted on the ISO country code so that Find can match each bank's BQE_CODEPAYS.
        dtvBANQUE_PAYS.Sort = "DEV_ISO_PAYS"
        '-------------------------------------------------------------


        If Not DataTableGrid Is Nothing Then
            TryCast(gcFrame2MT101Banques.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            For Each dtrCourante In DataTableGrid.Rows
                ' Choix pour la mise à jour des lignes
                dtrNouvelleLigne = TryCast(gcFrame2MT101Banques.DataSource, DataView).Table.NewRow()
                dtrNouvelleLigne("ID_BANQUE") = dtrCourante("ID_BANQUE")
                ' Banks always get image 0.
                dtrNouvelleLigne("IMAGE") = 0
                dtrNouvelleLigne("BQE_NOM") = dtrCourante("BQE_NOM")
                dtrNouvelleLigne("BQE_CODEPAYS") = dtrCourante("BQE_CODEPAYS")
                dtrNouvelleLigne("BQE_AD1") = dtrCourante("BQE_AD1")
                dtrNouvelleLigne("BQE_AD2") = dtrCourante("BQE_AD2")
                dtrNouvelleLigne("BQE_AD3") = dtrCourante("BQE_AD3")
                dtrNouvelleLigne("BQE_BIC") = dtrCourante("BQE_BIC")

                ' When the code is not found, BQE_PAYS is not assigned and keeps the new row's
                ' default value.
                intSelectedIndicePays = dtvBANQUE_PAYS.Find(dtrCourante("BQE_CODEPAYS"))
                If intSelectedIndicePays <> -1 Then

                    dtrNouvelleLigne("BQE_PAYS") = dtvBANQUE_PAYS.Item(intSelectedIndicePays).Item("DEV_INTITULE_PAYS")

                End If

                TryCast(gcFrame2MT101Banques.DataSource, DataView).Table.Rows.Add(dtrNouvelleLigne)

                ' Récupération de l'index de la ligne à sélectionner
                If CInt(dtrNouvelleLigne("ID_BANQUE")) = gintIdElementSelectionne Then
                    ' Records the position of the bank to reselect. With duplicate identifiers the
                    ' last one wins.
                    intRowHandleRecherche = TryCast(gcFrame2MT101Banques.DataSource, DataView).Table.Rows.IndexOf(dtrNouvelleLigne)
                    bTrouve = True
                End If

            Next
            TryCast(gcFrame2MT101Banques.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' Empty bank grid: the panel is shown, the selection reset and the routine ends before the
        ' toolbar button and the detail are touched.
        If TryCast(gcFrame2MT101Banques.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2MT101Banques, "Aucun élément sélectionné.", True)
            ' 24/03/09 XXX Ajout pour forcer la résélection si première sélection plantée & supprimée.
            gintIdElementSelectionne = -1

            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            ' Et on enlève le message
            DataGridAfficherPanelAucunElements(False, gcFrame2MT101Banques, "Aucun élément sélectionné.", True)
        End If

        If gintIdElementSelectionne = -1 Then
            ' Ce code rajoute le fait de toujours avoir quelque chose de sélectionné 
            DataGridSelectionnerPremiereLigneVisible(gvFrame2MT101Banques)
        Else
            ' Pour la resélection d'un élément en particulier
            If bTrouve Then
                ' Focuses and selects the bank found during loading, using its converted row
                ' handle.
                gvFrame2MT101Banques.FocusedRowHandle = gvFrame2MT101Banques.GetRowHandle(intRowHandleRecherche)
                gvFrame2MT101Banques.SelectRow(gvFrame2MT101Banques.GetRowHandle(intRowHandleRecherche))
            End If
        End If

        ' ------------------------------------------------------------
        gintIdElementSelectionne = gvFrame2MT101Banques.GetFocusedRowCellValue("ID_BANQUE")
        ' ------------------------------------------------------------

        Dim strMessage As String
        strMessage = DataViewGrid.Table.Rows.Count & " " & TurboDLL.General.Traduire("banque(s).")
        StatusBar.StatusBarChangerTexte(strMessage, Brushes.Black, Nothing, False, False)


        ' PREPARER_REMISE is enabled only on this path, so it is enabled only when the bank grid
        ' has at least one row.
        ToolbarActiverBouton("PREPARER_REMISE", True)

        ' Refreshes the detail with the bank identifier just read from the focused row.
        DetailMAJDetail()

    End Sub

  End Module
