' Fills the three euro-transfer grids of the VIREUR module from database queries: eligible
' beneficiaries, the transfer lines of a beneficiary group, and banks. Each fill then restores the
' row selection and writes a summary to the status bar. Every method follows the same path: it
' loads a query result into the shared DataTableGrid, then copies each result row into a new row
' of the table behind the grid's DataView. The copy runs between BeginLoadData and EndLoadData,
' with blnGrilleEnCoursDeChargement raised. Then it handles the empty case, refocuses the row
' whose key equals General.gintIdElementSelectionne, stores the focused key back into that global
' and calls DetailMAJDetail. Callers set gintIdElementSelectionne beforehand, to -1 to focus the
' first visible row; on an empty grid the methods reset it to -1 and skip DetailMAJDetail.
Option Strict Off
Option Explicit On
Imports TurboDLL

Module DataGrid1

    ''' <summary>
    ''' Each grid control is expected to hold a DataView as its DataSource: the fill methods cast it
    ''' with TryCast and add rows to its Table, while focus and selection go through the paired
    ''' GridView, so the DataView must be assigned before any fill runs.
    ''' </summary>
    Friend WithEvents gcFrame2VirEuroBeneficiaires As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2VirEuroBeneficiaires As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcFrame2VirEuroBanques As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2VirEuroBanques As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcFrame2VirEuroGroupeDeBenef As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame2VirEuroGroupeDeBenef As DevExpress.XtraGrid.Views.Grid.GridView

#Region "Code déplacé"

#Region "VIREUR"


    ''' <summary>
    ''' Loads the beneficiaries that can receive a euro transfer for the selected company, one grid
    ''' row per beneficiary. A given strRequeteSQL replaces the default query but must still return
    ''' ID_BENEF, BENEF_CODE, BENEF_RS, BENEF_CODEPAYS, BQE_NOM, DOB_AGENCE and DOB_IBAN, which the
    ''' copy loop reads by name. In VB string comparison an empty string equals Nothing, so passing
    ''' "" runs the default query.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridVIREUR_BENEFICIAIRES(Optional ByVal strRequeteSQL As String = Nothing)
        Dim strRequeteBase As String = ""
        Dim strRequeteNbCompteBeneficiaire As String = ""
        Dim dtNbCompteBeneficiaire As DataTable = New DataTable()
        Dim dvNbCompteBeneficiaire As DataView = Nothing
        Dim intLigneNbCompteBeneficiaire As Integer = -1
        Dim NbBeneficiaire As Integer = 0
        Dim blnChargementGridReussi As Boolean = False

        Dim nombre_elements As Integer = 0
        Dim blnAucunElementSelectionne As Boolean

        Dim DataTableRow As DataRow = Nothing
        Dim DataRowAAfficherDansGrille As DataRow

        Dim intCptLignesGrilleModifiee As Integer

        Dim NbCompte As Integer = 1

        blnAucunElementSelectionne = False

        nombre_elements = 0

        intCptLignesGrilleModifiee = 0

        If strRequeteSQL = Nothing Then
            ' GROUP BY ID_BENEF with First() on the other columns collapses a beneficiary with
            ' several eligible accounts into one row, whose bank, agency and IBAN come from one of
            ' those accounts. The company code and the country list are concatenated into the SQL
            ' text, so gstrListePaysEuropeens must already be a valid IN list.
            strRequeteBase = "SELECT Beneficiaire.ID_BENEF AS ID_BENEF, First(Beneficiaire.ID_BENEF) AS Images, FIRST(Beneficiaire.BENEF_CODE) AS BENEF_CODE, First(Beneficiaire.BENEF_RS) AS BENEF_RS, First(DOMICILIATION_Beneficiaire.DOB_AGENCE) AS DOB_AGENCE, First(DOMICILIATION_Beneficiaire.DOB_IBAN) AS DOB_IBAN, First(Beneficiaire.BENEF_CODEPAYS) AS BENEF_CODEPAYS, First(Banque.BQE_NOM) AS BQE_NOM " _
                        & "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, BANQUE " _
                        & "WHERE ((DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF) AND (SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF) AND (DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE) AND (SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & ")) " _
                        & "AND BENEF_CODEPAYS IN (" & gstrListePaysEuropeens & ") AND DOB_TYPE='1' AND BQE_CODEPAYS IN (" & gstrListePaysEuropeens & ") AND BANQUE.BQE_BIC<>"""" AND Not BANQUE.BQE_BIC IS NULL " _
                        & "GROUP BY Beneficiaire.ID_BENEF;"
        End If

        If strRequeteSQL = Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteBase, AccesModules.ListeModule.ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If


        ' Counts each beneficiary's accounts under the same joins and filters as the default
        ' query, so NBCOMPTES matches the number of rows First() collapsed. A custom strRequeteSQL
        ' does not change this count.
        strRequeteNbCompteBeneficiaire = "SELECT Beneficiaire.ID_BENEF As ID_BENEF, Count(DOMICILIATION_Beneficiaire.DOB_CODE) As NBCOMPTES " _
                                         & "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_Beneficiaire, Banque " _
                                         & "WHERE DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND" _
                                         & " Banque.ID_BANQUE=DOMICILIATION_Beneficiaire.ID_BANQUE AND SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " AND BENEF_CODEPAYS IN (" & gstrListePaysEuropeens & ") AND " _
                                         & "DOB_TYPE='1' AND Banque.BQE_CODEPAYS IN (" & gstrListePaysEuropeens & ") AND Banque.BQE_BIC<>"""" AND Not Banque.BQE_BIC Is NULL GROUP BY Beneficiaire.ID_BENEF;"

        dtNbCompteBeneficiaire = BaseDeDonnees.RecupererDonneesBase(strRequeteNbCompteBeneficiaire, AccesModules.ListeModule.ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)

        dvNbCompteBeneficiaire = New DataView(dtNbCompteBeneficiaire)
        ' DataView.Find searches the sort key, so the view must be sorted on ID_BENEF; Find
        ' returns the row index, or -1 when the id is absent.
        dvNbCompteBeneficiaire.Sort = "ID_BENEF"
        If DataTableGrid IsNot Nothing Then
            ' Rows are appended to whatever the grid's table already holds; this method does not
            ' empty it first. BeginLoadData suspends notifications, index upkeep and constraint
            ' checks until EndLoadData, and blnGrilleEnCoursDeChargement is the shared flag raised
            ' for the same span.
            TryCast(gcFrame2VirEuroBeneficiaires.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            For Each DataTableRow In DataTableGrid.Rows
                DataRowAAfficherDansGrille = TryCast(gcFrame2VirEuroBeneficiaires.DataSource, DataView).Table.NewRow()
                intLigneNbCompteBeneficiaire = dvNbCompteBeneficiaire.Find(DataTableRow("ID_BENEF"))
                ' A beneficiary missing from the count view is treated as having one account, so
                ' it is shown with its own bank details.
                If intLigneNbCompteBeneficiaire <> -1 Then
                    NbCompte = CInt(dvNbCompteBeneficiaire.Item(intLigneNbCompteBeneficiaire)("NBCOMPTES"))
                Else
                    NbCompte = 1
                End If
                ' Example: NBCOMPTES 1 gives IMAGE 0 and the real bank, agency and IBAN. NBCOMPTES
                ' 3 gives IMAGE 1, "-- Multiples --" for BQE_NOM and DOB_IBAN, and "-- Multiples
                ' (3 comptes) --" for DOB_AGENCE.
                If NbCompte <= 1 Then
                    DataRowAAfficherDansGrille("ID_BENEF") = DataTableRow("ID_BENEF")
                    DataRowAAfficherDansGrille("IMAGE") = 0
                    DataRowAAfficherDansGrille("BENEF_CODE") = DataTableRow("BENEF_CODE")
                    DataRowAAfficherDansGrille("BENEF_RS") = DataTableRow("BENEF_RS")
                    DataRowAAfficherDansGrille("BENEF_CODEPAYS") = DataTableRow("BENEF_CODEPAYS")
                    DataRowAAfficherDansGrille("BQE_NOM") = DataTableRow("BQE_NOM")
                    DataRowAAfficherDansGrille("DOB_AGENCE") = DataTableRow("DOB_AGENCE")
                    ' A DBNull IBAN becomes an empty string instead of going through CStr; a
                    ' non-null IBAN is formatted by GeneralFormaterIbanBban with the arguments 1
                    ' and "FR".
                    If Not DataTableRow("DOB_IBAN") Is System.DBNull.Value Then
                        DataRowAAfficherDansGrille("DOB_IBAN") = General.GeneralFormaterIbanBban(CStr(DataTableRow("DOB_IBAN")), 1, "FR")
                    Else
                        DataRowAAfficherDansGrille("DOB_IBAN") = ""
                    End If

                Else
                    DataRowAAfficherDansGrille("ID_BENEF") = DataTableRow("ID_BENEF")
                    DataRowAAfficherDansGrille("IMAGE") = 1
                    DataRowAAfficherDansGrille("BENEF_CODE") = DataTableRow("BENEF_CODE")
                    DataRowAAfficherDansGrille("BENEF_RS") = DataTableRow("BENEF_RS")
                    DataRowAAfficherDansGrille("BENEF_CODEPAYS") = DataTableRow("BENEF_CODEPAYS")
                    DataRowAAfficherDansGrille("BQE_NOM") = "-- Multiples --"
                    DataRowAAfficherDansGrille("DOB_AGENCE") = "-- Multiples (" & NbCompte & " comptes) --"
                    DataRowAAfficherDansGrille("DOB_IBAN") = "-- Multiples --"
                End If

                TryCast(gcFrame2VirEuroBeneficiaires.DataSource, DataView).Table.Rows.Add(DataRowAAfficherDansGrille)
                ' Remembers the table index of the row whose key matches the previously selected
                ' id, so focus can return to it after the reload; if several rows match, the last
                ' one wins.
                If CInt(DataRowAAfficherDansGrille("ID_BENEF")) = General.gintIdElementSelectionne Then
                    intCptLignesGrilleModifiee = TryCast(gcFrame2VirEuroBeneficiaires.DataSource, DataView).Table.Rows.IndexOf(DataRowAAfficherDansGrille)
                    blnChargementGridReussi = True
                End If
                nombre_elements = nombre_elements + 1
            Next

            TryCast(gcFrame2VirEuroBeneficiaires.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' An empty grid shows the no-element panel, resets the global selection to -1 and returns
        ' before the focused row is read or DetailMAJDetail runs.
        If TryCast(gcFrame2VirEuroBeneficiaires.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2VirEuroBeneficiaires, "Aucun élément sélectionné.", True)
            General.gintIdElementSelectionne = -1
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirEuroBeneficiaires, "Aucun élément sélectionné.", True)
        End If

        If blnAucunElementSelectionne Then
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)
            Exit Sub

        End If


        ' With no remembered id the first visible row is focused; otherwise the remembered row is
        ' refocused only if it was found during this load, and if it was not, focus is left as the
        ' view has it.
        If (General.gintIdElementSelectionne = -1) Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2VirEuroBeneficiaires)
        Else
            If blnChargementGridReussi Then
                ' GetRowHandle turns the data-source index from IndexOf into the view's row
                ' handle, which can differ from that index when the view sorts or groups.
                gvFrame2VirEuroBeneficiaires.FocusedRowHandle = gvFrame2VirEuroBeneficiaires.GetRowHandle(intCptLignesGrilleModifiee)
                gvFrame2VirEuroBeneficiaires.SelectRow(gvFrame2VirEuroBeneficiaires.GetRowHandle(intCptLignesGrilleModifiee))
            End If
        End If
        ' The global id is reread from the focused row, so a remembered id that was not found is
        ' replaced by whichever row the view has focused.
        General.gintIdElementSelectionne = CInt(gvFrame2VirEuroBeneficiaires.GetFocusedRowCellValue("ID_BENEF"))
        ' nombre_elements counts only the rows added during this call, not rows the grid table
        ' held before it.
        StatusBarChangerTexte(CStr(nombre_elements) & " " & TurboDLL.General.Traduire("bénéficiaire(s)") & " " & TurboDLL.General.Traduire("disponible(s)") & ".", Brushes.Black, Nothing, False, False)

        DetailMAJDetail()

    End Sub

    ''' <summary>
    ''' Shows the transfer lines of a beneficiary group, one grid row per result row, and writes a
    ''' status line with the transfer count, the distinct beneficiary count and the total amount.
    ''' Unlike the other two methods it has no default query: a non-empty strRequeteSQL is run,
    ''' while Nothing or "" empties DataTableGrid in place so the fill loop is skipped.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridVIREUR_GROUPE_BENEF(Optional ByVal strRequeteSQL As String = Nothing)

        Dim nombre_elements As Integer = 0
        Dim blnAucunElementSelectionne As Boolean = False
        Dim DataTableRow As DataRow
        Dim DataRowAAfficherDansGrille As DataRow

        Dim montant_total As Double = 0.0
        Dim phrase As String

        Dim nbre_benef As Integer = 0
        Dim nb_benef_total As Integer = 0
        Dim benef As Integer

        Dim ligne_en_cours As DataRow

        Dim dataviewbenef As DataView

        Dim intCptLignesGrilleModifiee As Integer = 0
        Dim blnChargementGridReussi As Boolean = False


        If strRequeteSQL <> Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            '!!!AH NE PAS SUPPRIMER GAF!!!
            DataTableGrid.BeginLoadData()
            ' Clear removes the rows kept from the previous call without replacing the table
            ' object, so DataTableGrid must already hold a table on this path.
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If

        If DataTableGrid IsNot Nothing Then
            If DataTableGrid.Rows.Count > 0 Then


                TryCast(gcFrame2VirEuroGroupeDeBenef.DataSource, DataView).Table.BeginLoadData()
                blnGrilleEnCoursDeChargement = True
                For Each DataTableRow In DataTableGrid.Rows
                    DataRowAAfficherDansGrille = TryCast(gcFrame2VirEuroGroupeDeBenef.DataSource, DataView).Table.NewRow()


                    ' ID_LIGNE takes the beneficiary id and is the key used to restore the
                    ' selection and to set the global id; several lines for the same beneficiary
                    ' therefore share one ID_LIGNE.
                    DataRowAAfficherDansGrille("ID_LIGNE") = DataTableRow("ID_BENEF")
                    DataRowAAfficherDansGrille("BENEF_CODE") = DataTableRow("BENEF_CODE")
                    DataRowAAfficherDansGrille("VIR_RS") = DataTableRow("BENEF_RS")
                    DataRowAAfficherDansGrille("BENEF_CODEPAYS") = DataTableRow("BENEF_CODEPAYS")
                    DataRowAAfficherDansGrille("BQE_NOM") = DataTableRow("BQE_NOM")
                    ' The displayed amount is formatted to two decimals as text by FormaterMontant
                    ' and turned back into a Double with CDbl, while montant_total below adds the
                    ' unformatted BENEF_MONTANT.
                    DataRowAAfficherDansGrille("VIR_MONTANT") = CDbl(TurboDLL.General.FormaterMontant(CStr(DataTableRow("BENEF_MONTANT")), 2))
                    DataRowAAfficherDansGrille("VIR_AGENCE") = DataTableRow("DOB_AGENCE")

                    If Not DataTableRow("DOB_IBAN") Is System.DBNull.Value Then
                        DataRowAAfficherDansGrille("DOB_IBAN") = General.GeneralFormaterIbanBban(CStr(DataTableRow("DOB_IBAN")), 1, "FR")
                    Else
                        DataRowAAfficherDansGrille("DOB_IBAN") = ""
                    End If
                    DataRowAAfficherDansGrille("BENEF_REF_OPE") = DataTableRow("BENEF_REF_OPE")
                    DataRowAAfficherDansGrille("ID_BENEF") = DataTableRow("ID_BENEF")
                    DataRowAAfficherDansGrille("DOB_CODE") = DataTableRow("DOB_CODE")
                    DataRowAAfficherDansGrille("VIR_REPERE") = DataTableRow("BENEF_REPERE")
                    DataRowAAfficherDansGrille("ID_BANQUE") = DataTableRow("ID_BANQUE")

                    TryCast(gcFrame2VirEuroGroupeDeBenef.DataSource, DataView).Table.Rows.Add(DataRowAAfficherDansGrille)
                    nombre_elements = nombre_elements + 1

                    montant_total = montant_total + CDbl(DataTableRow("BENEF_MONTANT"))

                    If CInt(DataRowAAfficherDansGrille("ID_LIGNE")) = General.gintIdElementSelectionne Then
                        intCptLignesGrilleModifiee = TryCast(gcFrame2VirEuroGroupeDeBenef.DataSource, DataView).Table.Rows.IndexOf(DataRowAAfficherDansGrille)
                        blnChargementGridReussi = True
                    End If

                Next
                TryCast(gcFrame2VirEuroGroupeDeBenef.DataSource, DataView).Table.EndLoadData()
                blnGrilleEnCoursDeChargement = False

                '----- Compter le nombre total de bénéficiaire(s)

                dataviewbenef = New DataView(DataTableGrid)
                ' Sorting a copy of the result by ID_BENEF places equal ids next to each other, so
                ' counting each change between consecutive ids gives the distinct beneficiaries.
                ' Example: ids 7, 4, 7 sort to 4, 7, 7; benef starts at 0, so 4 counts one, 7
                ' counts two and the second 7 adds nothing, giving 2.
                dataviewbenef.Sort = "ID_BENEF"


                For Each ligne_en_cours In dataviewbenef.ToTable().Rows
                    If benef <> CInt(ligne_en_cours("ID_BENEF")) Then
                        nbre_benef = nbre_benef + 1
                    End If
                    benef = CInt(ligne_en_cours("ID_BENEF"))
                Next


            End If


        End If

        ' Same empty handling as the beneficiary grid: the panel is shown, the id is reset to -1,
        ' and neither the summary nor the detail refresh runs.
        If TryCast(gcFrame2VirEuroGroupeDeBenef.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2VirEuroGroupeDeBenef, "Aucun élément sélectionné.", True)
            General.gintIdElementSelectionne = -1
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirEuroGroupeDeBenef, "Aucun élément sélectionné.", True)
        End If

        If blnAucunElementSelectionne Then
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub

        End If


        If General.gintIdElementSelectionne = -1 Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2VirEuroGroupeDeBenef)
        Else
            If blnChargementGridReussi Then
                gvFrame2VirEuroGroupeDeBenef.FocusedRowHandle = gvFrame2VirEuroGroupeDeBenef.GetRowHandle(intCptLignesGrilleModifiee)
                gvFrame2VirEuroGroupeDeBenef.SelectRow(gvFrame2VirEuroGroupeDeBenef.GetRowHandle(intCptLignesGrilleModifiee))
            End If
        End If
        General.gintIdElementSelectionne = CInt(gvFrame2VirEuroGroupeDeBenef.GetFocusedRowCellValue("ID_LIGNE"))

        ' Example: three lines for two beneficiaries give "3", the translated "virement(s)
        ' concernant", "2", the translated "bénéficiaire(s) pour un montant total de", the total
        ' formatted to two decimals and the translated "Euros.".
        phrase = CStr(nombre_elements) + " " + TurboDLL.General.Traduire("virement(s) concernant") + " " + CStr(nbre_benef) + " " + TurboDLL.General.Traduire("bénéficiaire(s) pour un montant total de") + " " + TurboDLL.General.FormaterMontant(CStr(montant_total), 2) + " " + TurboDLL.General.Traduire("Euros.")

        ' When gblnAfficherEquivalent is set, the total multiplied by ValeurEuro is appended,
        ' formatted to two decimals and followed by " FRF.".
        If gblnAfficherEquivalent Then
            phrase = phrase & TurboDLL.General.Traduire("Equivalent à") + " " & TurboDLL.General.FormaterMontant(CStr(montant_total * ValeurEuro), 2) + " FRF."
        End If

        StatusBarChangerTexte(phrase, Brushes.Black, Nothing, False, False)

        DetailMAJDetail()


    End Sub

    ''' <summary>
    ''' Lists the banks usable for euro transfers and adds each bank's country name, looked up in
    ''' the CODE_PAYS table of the BPEURO database. The default query keeps banks whose country is
    ''' in gstrListePaysEuropeens and whose BIC is neither empty nor null, ordered by name.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridVIREUR_BANQUE(Optional ByVal strRequeteSQL As String = Nothing)

        Dim nombre_elements As Integer = 0
        Dim blnAucunElementSelectionne As Boolean = False
        Dim DataTableRow As DataRow
        Dim DataRowAAfficherDansGrille As DataRow
        Dim montants_total(1) As Double
        Dim phrase As String

        Dim datatablePays As DataTable
        Dim dataviewPays As DataView
        Dim intligneDataTablePays As Integer = -1

        Dim intCptLignesGrilleModifiee As Integer = 0
        Dim blnChargementGridReussi As Boolean = False

        montants_total(0) = 0.0
        montants_total(1) = 0.0


        If strRequeteSQL = Nothing Then
            strRequeteSQL = "SELECT * FROM BANQUE WHERE BQE_CODEPAYS IN (" & gstrListePaysEuropeens & ") AND BANQUE.BQE_BIC<>"""" AND Not BANQUE.BQE_BIC IS NULL ORDER BY BANQUE.BQE_NOM;"
        End If
        If strRequeteSQL = Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If

        ' strRequeteSQL is reused for the country query once the bank rows are loaded; only
        ' countries flagged FOR_UE or FOR_EEE are read, and they come from BPEURO rather than from
        ' the module database.
        strRequeteSQL = "SELECT * FROM CODE_PAYS WHERE FOR_UE = true OR FOR_EEE = true;"

        datatablePays = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        dataviewPays = New DataView(datatablePays)
        ' Find needs the view sorted on FOR_CODE, the column matched against each bank's
        ' BQE_CODEPAYS.
        dataviewPays.Sort = "FOR_CODE"

        If DataTableGrid IsNot Nothing Then
            TryCast(gcFrame2VirEuroBanques.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            For Each DataTableRow In DataTableGrid.Rows
                DataRowAAfficherDansGrille = TryCast(gcFrame2VirEuroBanques.DataSource, DataView).Table.NewRow()

                DataRowAAfficherDansGrille("ID_BANQUE") = DataTableRow("ID_BANQUE")
                DataRowAAfficherDansGrille("IMAGE") = 0
                DataRowAAfficherDansGrille("BQE_NOM") = DataTableRow("BQE_NOM")
                DataRowAAfficherDansGrille("BQE_CODEPAYS") = DataTableRow("BQE_CODEPAYS")
                DataRowAAfficherDansGrille("BQE_AD1") = DataTableRow("BQE_AD1")
                DataRowAAfficherDansGrille("BQE_AD2") = DataTableRow("BQE_AD2")
                DataRowAAfficherDansGrille("BQE_AD3") = DataTableRow("BQE_AD3")
                DataRowAAfficherDansGrille("BQE_BIC") = DataTableRow("BQE_BIC")

                intligneDataTablePays = dataviewPays.Find(DataTableRow("BQE_CODEPAYS"))
                ' A bank whose country code is not among the loaded countries keeps the column
                ' default in BQE_PAYS.
                If intligneDataTablePays <> -1 Then
                    DataRowAAfficherDansGrille("BQE_PAYS") = dataviewPays.Item(intligneDataTablePays)("FOR_LIBELLE")
                End If


                'et enfin on l'affecte à la datagrid
                TryCast(gcFrame2VirEuroBanques.DataSource, DataView).Table.Rows.Add(DataRowAAfficherDansGrille)

                ' Matches ID_BANQUE against the remembered id so the same bank is refocused after
                ' the reload.
                If CInt(DataRowAAfficherDansGrille("ID_BANQUE")) = General.gintIdElementSelectionne Then
                    intCptLignesGrilleModifiee = TryCast(gcFrame2VirEuroBanques.DataSource, DataView).Table.Rows.IndexOf(DataRowAAfficherDansGrille)
                    blnChargementGridReussi = True
                End If
            Next

            TryCast(gcFrame2VirEuroBanques.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' Here the non-empty path sits in the Else branch rather than after an Exit Sub, with the
        ' same effect: an empty list resets the id to -1 and skips the summary and
        ' DetailMAJDetail.
        If TryCast(gcFrame2VirEuroBanques.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2VirEuroBanques, "Aucun élément sélectionné.", True)
            General.gintIdElementSelectionne = -1
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirEuroBanques, "Aucun élément sélectionné.", True)

            If blnAucunElementSelectionne Then
                StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
                Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)
                Exit Sub
            End If

            If General.gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2VirEuroBanques)
            Else
                If blnChargementGridReussi Then
                    gvFrame2VirEuroBanques.FocusedRowHandle = gvFrame2VirEuroBanques.GetRowHandle(intCptLignesGrilleModifiee)
                    gvFrame2VirEuroBanques.SelectRow(gvFrame2VirEuroBanques.GetRowHandle(intCptLignesGrilleModifiee))
                End If
            End If
            General.gintIdElementSelectionne = CInt(gvFrame2VirEuroBanques.GetFocusedRowCellValue("ID_BANQUE"))

            phrase = CStr(DataViewGrid.Table.Rows.Count) + " " + TurboDLL.General.Traduire("banque(s).")

            StatusBarChangerTexte(phrase, Brushes.Black, Nothing, False, False)
            ' PREPARER_REMISE is enabled only on this non-empty path; the empty path leaves the
            ' button in whatever state it had.
            Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", True)

            DetailMAJDetail()
        End If
    End Sub

#End Region

#End Region


End Module
